Imports MigraDoc.DocumentObjectModel


Imports ZedGraph
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports HD35AP_S.ClassModbusTcp
Imports MigraDoc.DocumentObjectModel.Tables
Imports MailKit.Net.Smtp
Imports MimeKit
Imports MailKit
Imports System.Security.Cryptography.X509Certificates
Imports System.Web
Imports MigraDoc.DocumentObjectModel.Styles
Imports CabLib
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class MDIParent1

    ''' <summary>
    ''' Refreshes the monitor screen for the device at Info_NET(matr, addr). Devices whose InstrType
    ''' is "RE", "RW" or "AL" get only their header labels and one frame colour on all 36 small
    ''' gauges. Every other device is handled channel by channel, for each present channel: its
    ''' caption, its reading or qualifier text, its decimals and its alarm state. Each present
    ''' channel is also mirrored into one of three enlarged views. For the channel chosen in each
    ''' band, a history chart is read from MySQL. Channels are split into three bands of twelve.
    ''' Indices 0 to 11 go to fg_ViewVar(0), the _M1_x controls and chart 0. Indices 12 to 23 go to
    ''' fg_ViewVar(1), the _M2_x controls and chart 1. Indices 24 to 35 go to fg_ViewVar(2), the
    ''' _M3_x controls and chart 2. Control numbers and MEAS_ column numbers are always the channel
    ''' index plus one. ch_vect must hold at least 36 entries, because indices 0 to 35 are read
    ''' outside any exception handler.
    ''' </summary>
    Private Sub AggiornaViewMonitor(ByVal addr As Integer)
        ' i has two jobs. It is the For counter over slots 0 to 35, and after the loop it is the
        ' channel index for the RT14 to RT36 blocks, which reassign it each time. The RT1 to RT13
        ' blocks use literal indices and never read i, so a value left from the loop cannot reach
        ' them.
        Dim i As Integer

        ' Any InstrType other than these three, including an empty one, takes the Else branch and
        ' is treated as a device with readable channels.
        If ((Info_NET(matr, addr).InstrType = "RE") Or (Info_NET(matr, addr).InstrType = "RW") Or Info_NET(matr, addr).InstrType = "AL") Then
            ' Only the device selected in ComboBox1 is drawn, as in the Else branch.
            If ComboBox1.Text <> Info_NET(matr, addr).MacAddress Then Exit Sub
            ' These types show no reading time, so the label is blanked rather than left showing
            ' the previous device's time.
            Label_TimeStamp.Text = ""
            ' The header labels here are written once the device has been matched against
            ' ComboBox1.Text above.
            Label_InstrModel.Text = Info_NET(matr, addr).InstrModel
            ' The serial number comes from the same Info_NET entry as the model above, so all four
            ' header labels describe the device that matched ComboBox1.Text, not whichever device
            ' was drawn last.
            Label_InstrSN.Text = Info_NET(matr, addr).InstrSN
            ' This is the instrument-level user code. The per-channel ch_vect(n).UserCode fields,
            ' which feed the gauge captions in the Else branch, are separate values.
            Label_UserCode.Text = Info_NET(matr, addr).UserCode
            ' GroupName is the last text this branch writes. Everything after it in the branch
            ' touches only frame colours, never captions, values or charts.
            Label_GroupName.Text = Info_NET(matr, addr).GroupName
            'RT1
            GaugeContainer_M1.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' Setting the gradient end to the same colour as BackColor gives a flat fill. All 36
            ' small gauges get the same value. This branch is the only place in the method that
            ' writes the small gauges' frame colours, and the enlarged views later copy whatever
            ' colour the small gauges hold.
            GaugeContainer_M1.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT2
            GaugeContainer_M2.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT2's frame takes the same RGB triple as RT1's. The three-argument Color.FromArgb
            ' makes the colour fully opaque (alpha 255), so the two gauges look identical.
            GaugeContainer_M2.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT3
            GaugeContainer_M3.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' Both colours of RT3's frame are written as a pair. If only BackColor were set, the
            ' frame would draw a gradient towards whatever end colour the gauge last held.
            GaugeContainer_M3.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT4
            GaugeContainer_M4.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT4 is the fourth band-0 gauge. Its flat frame is what the _M1_x view picks up when
            ' fg_ViewVar(0) is 3 on a later refresh of a readable device.
            GaugeContainer_M4.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT5
            GaugeContainer_M5.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT5 gets the same flat fill. No alarm or channel state is read in this branch, so
            ' every gauge ends with one colour whatever the device reports.
            GaugeContainer_M5.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT7
            GaugeContainer_M7.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' These colours can reach an enlarged view later. When a readable device is drawn on a
            ' later call, its mirror copies the small gauge's frame colour, so RT7's colour set
            ' here moves into _M1_x if fg_ViewVar(0) is 6.
            GaugeContainer_M7.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT6
            GaugeContainer_M6.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT6's pair completes the first six gauges of band 0. Each pair writes only its own
            ' GaugeContainer, so gauges keep no shared state between them.
            GaugeContainer_M6.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT8
            GaugeContainer_M8.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT8 is the eighth band-0 gauge and receives the same opaque colour as the others.
            GaugeContainer_M8.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT9
            GaugeContainer_M9.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT9's frame matches the rest. Nothing in this branch tests whether channel index 8
            ' is present, so even unused gauges are recoloured.
            GaugeContainer_M9.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT10
            GaugeContainer_M10.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT10 gets the flat frame too. The header labels above are the only text this device
            ' type changes on screen.
            GaugeContainer_M10.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT11
            GaugeContainer_M11.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT11 is the eleventh gauge in band 0 and follows the same two-property pattern.
            GaugeContainer_M11.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT12
            GaugeContainer_M12.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT12 closes band 0. Its frame colour is what GaugeContainer_M1_x receives on a later
            ' refresh of a readable device if fg_ViewVar(0) is 11.
            GaugeContainer_M12.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT13
            GaugeContainer_M13.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT13 opens band 1. The gauges from here to RT24 are the ones whose frame colours the
            ' _M2_x view can copy.
            GaugeContainer_M13.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT14
            GaugeContainer_M14.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT14 keeps the same colour pair. In band 1 only the gauge numbers change, never the
            ' colour.
            GaugeContainer_M14.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT15
            GaugeContainer_M15.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT15's frame is set flat. Like every gauge here, its value, caption and qualifier
            ' label are left as the previous readable device drew them.
            GaugeContainer_M15.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT16
            GaugeContainer_M16.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT16 is written with the same RGB values as every other gauge.
            GaugeContainer_M16.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT17
            GaugeContainer_M17.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT17, like the others, gets the flat frame regardless of any channel data.
            GaugeContainer_M17.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT18
            GaugeContainer_M18.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT18's pair is independent of the others, so the order of these blocks has no effect
            ' on the result.
            GaugeContainer_M18.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT19
            GaugeContainer_M19.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT19 gets the same opaque colour pair.
            GaugeContainer_M19.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT20
            GaugeContainer_M20.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT20 continues band 1 with the same colour.
            GaugeContainer_M20.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT21
            GaugeContainer_M21.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT21's frame is what _M2_x copies when fg_ViewVar(1) is 20 on a later readable
            ' refresh.
            GaugeContainer_M21.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT22
            GaugeContainer_M22.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT22 gets the same two writes as every gauge in this branch.
            GaugeContainer_M22.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT23
            GaugeContainer_M23.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT23 is the penultimate gauge of band 1.
            GaugeContainer_M23.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT24
            GaugeContainer_M24.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT24 closes band 1. After this, the gauges belong to band 2 and the _M3_x view.
            GaugeContainer_M24.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT25
            GaugeContainer_M25.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT25 opens band 2, whose enlarged view copies from GaugeContainer_M25 to M36.
            GaugeContainer_M25.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT26
            GaugeContainer_M26.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT26 gets the same flat fill as the other gauges.
            GaugeContainer_M26.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT27
            GaugeContainer_M27.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT27's frame colour is set with no channel or alarm checks.
            GaugeContainer_M27.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT28
            GaugeContainer_M28.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT28 follows the same pair of assignments.
            GaugeContainer_M28.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT29
            GaugeContainer_M29.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT29 continues band 2 with the same colour.
            GaugeContainer_M29.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT30
            GaugeContainer_M30.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT30's frame is later copied into _M3_x if fg_ViewVar(2) is 29 on a readable
            ' refresh.
            GaugeContainer_M30.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT31
            GaugeContainer_M31.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT31 receives the same opaque colour pair.
            GaugeContainer_M31.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT32
            GaugeContainer_M32.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT32 is written like all the others in this branch.
            GaugeContainer_M32.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT33
            GaugeContainer_M33.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT33's frame matches the rest.
            GaugeContainer_M33.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT34
            GaugeContainer_M34.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT34 keeps the same colour pair.
            GaugeContainer_M34.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT35
            GaugeContainer_M35.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT35 is the penultimate gauge of band 2.
            GaugeContainer_M35.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

            'RT36
            GaugeContainer_M36.BackFrame.BackColor = System.Drawing.Color.FromArgb(5, 100, 146)
            ' RT36 is the last gauge written. After this the method returns, and no value,
            ' caption, qualifier or chart is touched for RE, RW and AL devices, so those keep
            ' whatever the last readable device left.
            GaugeContainer_M36.BackFrame.BackGradientEndColor = Color.FromArgb(5, 100, 146)

        Else

            ' This runs before any query string is built, so the BETWEEN bounds below read
            ' From_DateMySQL and To_DateMySQL after it has returned.
            SetDateFromTo()
            ' Button7 follows the connection flag on every refresh. It goes disabled as soon as
            ' fg_MySQL_Connect is False and enabled again when it turns True.
            Button7.Enabled = fg_MySQL_Connect

            ' This first pass over the 36 channel slots enables each view, updates the alarm
            ' indicators and reloads the chart for each band's chosen channel. Captions, gauge
            ' values and the enlarged views are written afterwards in the per-channel blocks, so
            ' while this loop runs the gauges still hold the previous refresh.
            For i = 0 To 35
                ' Channels whose fgChPresent is False are skipped completely. Their view is not
                ' disabled here and whatever they showed before stays on screen.
                If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                    ' Only the device selected in ComboBox1 is drawn. When this call is for
                    ' another device, nothing on screen changes, so a refresh for a background
                    ' device cannot overwrite the one being viewed.
                    If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                        ' The header labels are rewritten once per present channel with the same
                        ' values, which has the same effect as writing them once. If no channel is
                        ' present, the timestamp and header labels keep their previous text.
                        Label_TimeStamp.Text = Info_NET(matr, addr).Date_Time

                        ' These are the same fields the RE/RW/AL branch shows, so switching
                        ' between device types keeps the header layout unchanged.
                        Label_InstrModel.Text = Info_NET(matr, addr).InstrModel
                        ' Because this runs inside the present-channel test, the serial number is
                        ' rewritten only for a device with at least one present channel.
                        Label_InstrSN.Text = Info_NET(matr, addr).InstrSN
                        ' This is again the device-level user code, not the per-channel code that
                        ' the gauge captions use further down.
                        Label_UserCode.Text = Info_NET(matr, addr).UserCode
                        ' GroupName completes the header. EnableView and LedAllarmi then act on
                        ' the same present, selected channel.
                        Label_GroupName.Text = Info_NET(matr, addr).GroupName

                        ' EnableView takes a 1-based view number (index plus one), while
                        ' LedAllarmi below takes the 0-based index. This method only ever passes
                        ' True, so it never disables a view.
                        EnableView(i + 1, True)

                        ' LED ALLARMI
                        LedAllarmi(Info_NET(matr, addr).ch_vect(i).Alarm, i)

                        ' Band 0: indices 0 to 11 belong to fg_ViewVar(0) and chart 0.
                        If i < 12 Then

                            ' While fg_view_ALL_measure is True, no chart is reloaded from the
                            ' database. Further down, no enlarged view is refreshed either.
                            If fg_view_ALL_measure = False Then
                                ' fg_ViewVar(0) holds a channel index, not a channel number, so 0
                                ' selects RT1. A value outside 0 to 11 never matches here, and
                                ' chart 0 is then not reloaded. Each band matches at most one
                                ' index, so a call issues at most three queries.
                                If fg_ViewVar(0) = i Then
                                    ' Any exception from building, running or charting the query
                                    ' is discarded. The loop then carries on with the next
                                    ' channel.
                                    Try

                                        ' The select list is the two time columns plus one
                                        ' measurement column. For i = 0 it becomes
                                        ' "DATE_TIME,DATE_DOUBLE,MEAS_1", and for i = 11 it
                                        ' becomes "DATE_TIME,DATE_DOUBLE,MEAS_12".
                                        Dim myfield As String = "DATE_TIME,DATE_DOUBLE"
                                        ' Integer.ToString gives plain digits with no separators
                                        ' or decimals, so the column name is MEAS_9 for i = 8,
                                        ' never a form like MEAS_9.0.
                                        myfield = myfield + ",MEAS_" + (i + 1).ToString

                                        ' The database name is "AP_" plus the access point's
                                        ' MacAddress, and the table is "CURRENT_" plus the
                                        ' device's MacAddress. Both go in unquoted, so the MAC
                                        ' strings must contain only characters valid in an
                                        ' unquoted MySQL identifier (letters, digits, "_" and
                                        ' "$"). A colon or dash would break the statement, and the
                                        ' Catch below would swallow the error. For example,
                                        ' "0011AA" and "22BB33" give AP_0011AA.CURRENT_22BB33. The
                                        ' date bounds are pasted in as they are, so From_DateMySQL
                                        ' and To_DateMySQL must already be valid MySQL
                                        ' expressions, quotes included. BETWEEN includes both
                                        ' ends, and ORDER BY DATE_TIME hands the rows to Chart_new
                                        ' oldest first.
                                        Dim myquery As String = "SELECT " + myfield + " FROM AP_" +
                                            Info_AP(matr).MacAddress +
                                            ".CURRENT_" + Info_NET(matr, addr).MacAddress +
                                            " WHERE DATE_TIME BETWEEN " + From_DateMySQL +
                                            " AND " + To_DateMySQL + " ORDER BY DATE_TIME;"
                                        ' Like any DbDataAdapter, Fill opens MySQL_Connection if
                                        ' it is closed and closes it again afterwards. If the
                                        ' connection is already open, it is left open.
                                        Dim adapter As New MySqlDataAdapter(myquery, MySQL_Connection)
                                        ' MySqlCommandBuilder derives write commands from the
                                        ' adapter's SELECT only when they are asked for. Fill
                                        ' below reads rows through the SELECT text alone, so the
                                        ' builder does not change which rows reach the chart.
                                        Dim builder As New MySqlCommandBuilder(adapter)
                                        ' da and cb are form fields. They are replaced with a
                                        ' second adapter on the same query each time a band
                                        ' matches, so after a call they refer to the query of the
                                        ' last chart reloaded.
                                        da = New MySqlDataAdapter(myquery, MySQL_Connection)
                                        ' This second pair is built from the same myquery string
                                        ' as adapter, so da's SELECT text matches the one just
                                        ' used for chart 0.
                                        cb = New MySqlCommandBuilder(da)
                                        ' A fresh table is used for every query, so rows from an
                                        ' earlier channel or period never mix into this chart.
                                        Dim dt As New DataTable()

                                        ' When no rows fall between the bounds, Fill still sets up
                                        ' the columns, dt has zero rows, and Chart_new is called
                                        ' with it anyway.
                                        adapter.Fill(dt)
                                        ' The third argument is the band number, the same index
                                        ' used with fg_ViewVar. This is what keeps band 0's
                                        ' history on chart 0.
                                        Chart_new(dt, True, 0)
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If

                        ' Band 1: indices 12 to 23 go to chart 1 through fg_ViewVar(1). The MEAS_
                        ' column is still i + 1, so index 12 reads MEAS_13 and index 23 reads
                        ' MEAS_24.
                        If i >= 12 And i < 24 Then
                            ' The fg_view_ALL_measure gate is tested again for each present
                            ' channel in band 1. While the flag is True, each of indices 12 to 23
                            ' passes through without a query.
                            If fg_view_ALL_measure = False Then

                                ' To select a channel in this band, fg_ViewVar(1) must hold a
                                ' value from 12 to 23. A value from 0 to 11 stored here would
                                ' never match.
                                If fg_ViewVar(1) = i Then

                                    ' As in band 0, a failed query or chart update is discarded
                                    ' and the loop continues.
                                    Try

                                        ' The select list is rebuilt from scratch for each
                                        ' matching index. Nothing from band 0's string carries
                                        ' over, because myfield is declared inside this Try.
                                        Dim myfield As String = "DATE_TIME,DATE_DOUBLE"
                                        ' For i = 12 this appends ",MEAS_13", and for i = 23 it
                                        ' appends ",MEAS_24".
                                        myfield = myfield + ",MEAS_" + (i + 1).ToString

                                        ' The query has the same shape as band 0, including the
                                        ' unquoted MAC-based names and the date bounds pasted in
                                        ' as they are. Only the MEAS_ number changes with i.
                                        Dim myquery As String = "SELECT " + myfield + " FROM AP_" +
                                            Info_AP(matr).MacAddress +
                                            ".CURRENT_" + Info_NET(matr, addr).MacAddress +
                                            " WHERE DATE_TIME BETWEEN " + From_DateMySQL +
                                            " AND " + To_DateMySQL + " ORDER BY DATE_TIME;"
                                        ' Band 1 builds its own adapter. A failure in band 0's
                                        ' Fill, already swallowed above, leaves nothing
                                        ' half-set-up for this query.
                                        Dim adapter As New MySqlDataAdapter(myquery, MySQL_Connection)
                                        Dim builder As New MySqlCommandBuilder(adapter)
                                        da = New MySqlDataAdapter(myquery, MySQL_Connection)
                                        cb = New MySqlCommandBuilder(da)
                                        ' A new table is created here as well. When bands 0 and 1
                                        ' both match in one call, each chart receives only its own
                                        ' channel's rows.
                                        Dim dt As New DataTable()

                                        ' If Fill throws, for example because the connection
                                        ' cannot be opened, Chart_new is skipped and chart 1 keeps
                                        ' whatever it last plotted.
                                        adapter.Fill(dt)
                                        ' Each band has its own chart, so the three selections
                                        ' never overwrite one another's history.
                                        Chart_new(dt, True, 1)
                                    Catch ex As Exception
                                    End Try

                                End If
                            End If

                        End If

                        ' Band 2 takes every index from 24 upward. With the loop ending at 35,
                        ' that means 24 to 35, read as MEAS_25 to MEAS_36.
                        If i >= 24 Then
                            ' The band 0 and band 1 tests are closed ranges. This one is i >= 24,
                            ' so only the loop's bound of 35 keeps band 2 to twelve channels.
                            If fg_view_ALL_measure = False Then

                                ' Like the other selectors, fg_ViewVar(2) is compared against the
                                ' 0-based index, so 24 selects RT25 and 35 selects RT36.
                                If fg_ViewVar(2) = i Then

                                    ' The handler covers the whole query path for band 2. A
                                    ' malformed date bound or a missing table leaves chart 2 as it
                                    ' was, and the loop ends normally.
                                    Try

                                        ' As in the other bands, the string starts from the two
                                        ' time columns for every query.
                                        Dim myfield As String = "DATE_TIME,DATE_DOUBLE"
                                        ' For i = 35 this appends ",MEAS_36", the highest column
                                        ' this method asks for.
                                        myfield = myfield + ",MEAS_" + (i + 1).ToString

                                        ' The query is built the same way as for bands 0 and 1.
                                        ' For i = 30 the select list ends in MEAS_31.
                                        Dim myquery As String = "SELECT " + myfield + " FROM AP_" +
                                            Info_AP(matr).MacAddress +
                                            ".CURRENT_" + Info_NET(matr, addr).MacAddress +
                                            " WHERE DATE_TIME BETWEEN " + From_DateMySQL +
                                            " AND " + To_DateMySQL + " ORDER BY DATE_TIME;"
                                        ' All three bands share MySQL_Connection. Fill's
                                        ' open-and-close behaviour applies to this query too.
                                        Dim adapter As New MySqlDataAdapter(myquery, MySQL_Connection)
                                        Dim builder As New MySqlCommandBuilder(adapter)
                                        da = New MySqlDataAdapter(myquery, MySQL_Connection)
                                        cb = New MySqlCommandBuilder(da)
                                        Dim dt As New DataTable()

                                        ' When all three bands match, this is the third and last
                                        ' query of the call. It runs after charts 0 and 1 have
                                        ' already been updated.
                                        adapter.Fill(dt)
                                        ' Band 2's history always lands on chart 2.
                                        Chart_new(dt, True, 2)
                                    Catch ex As Exception
                                    End Try

                                End If
                            End If

                        End If

                    End If
                End If
            Next

            ' From here on, each of the 36 channels has its own block with the control names
            ' written out. Each block repeats the loop's fgChPresent and ComboBox1 checks, so an
            ' absent channel, or a device that is not selected, leaves these controls untouched.
            ' The order inside every block matters: caption, qualifier, decimals, digits, value,
            ' and then the enlarged-view copy that reads those values back.
            If Info_NET(matr, addr).ch_vect(0).fgChPresent = True Then
                ' The same selection check as in the loop. A refresh for a device other than the
                ' one in ComboBox1 must not reach the gauges.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT1
                    If Info_NET(matr, addr).ch_vect(0).fgUserCode = False Then
                        ' Without a user code, the caption is the measurement name plus the unit
                        ' in brackets. If StringaMisura returns "T" and unitMeas returns "°C",
                        ' Lb_M1 shows "T (°C)".
                        Lb_M1.Text = StringaMisura(Info_NET(matr, addr).ch_vect(0).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(0).fgUnitMeas) + ")"
                    Else
                        ' With a user code, the unit is appended unless fgUnitMeas converts to
                        ' 255. For example, UserCode "Oven" with unit "°C" gives "Oven (°C)". CInt
                        ' makes the comparison numeric.
                        If CInt(Info_NET(matr, addr).ch_vect(0).fgUnitMeas) <> 255 Then
                            ' For example, UserCode "Inlet" with a unitMeas result of "%RH" gives
                            ' "Inlet (%RH)". If UserCode is empty or Nothing, + treats it as an
                            ' empty string, and the caption starts with a space, such as " (%RH)".
                            Lb_M1.Text = Info_NET(matr, addr).ch_vect(0).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(0).fgUnitMeas) + ")"
                        Else
                            ' For unit code 255 the user code is shown alone. Because of Trim, a
                            ' code made only of spaces counts as empty. UserCode must not be
                            ' Nothing here, because Trim is called on it and only RT10's caption
                            ' has a handler around it.
                            If Info_NET(matr, addr).ch_vect(0).UserCode.Trim <> "" Then
                                ' This is the only path that shows the user code with no brackets,
                                ' so "Tank" is displayed exactly as "Tank", with any leading or
                                ' trailing spaces kept, because Trim is used only for the test.
                                Lb_M1.Text = Info_NET(matr, addr).ch_vect(0).UserCode
                            Else
                                ' For unit code 255 with a blank user code, the caption falls back
                                ' to the bracketed text unitMeas returns for 255.
                                Lb_M1.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(0).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' A non-empty Qualif replaces the number: the numeric indicator is hidden and
                    ' Label1 shows the Qualif text instead. In VB, comparing Nothing with "" is
                    ' True, so a missing Qualif also shows the number.
                    If Info_NET(matr, addr).ch_vect(0).Qualif = "" Then
                        ' When Qualif is empty, Label1 is hidden but keeps its previous text. The
                        ' enlarged view copies that text as well, but also copies the hidden
                        ' state, so the text stays invisible.
                        GaugeContainer_M1.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M1.Labels("Label1").Visible = False
                    Else
                        ' For example, a Qualif of "OVR" hides the number and shows "OVR". The
                        ' Value is still written further down, so the number is current the moment
                        ' the qualifier clears.
                        GaugeContainer_M1.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M1.Labels("Label1").Visible = True
                        ' Both Visible flags are set on every refresh in either direction, so a
                        ' channel whose qualifier clears goes straight back to showing its number.
                        GaugeContainer_M1.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(0).Qualif
                    End If

                    ' A negative resolution is clamped to 0 decimals. Otherwise fgResolution is
                    ' used directly as the decimal count. For example, 2 shows a Meas of 21.456
                    ' with two decimals, and -1 shows it with none.
                    If CInt(Info_NET(matr, addr).ch_vect(0).fgResolution) < 0 Then
                        ' Every negative resolution ends here. A resolution of -3 and one of -1
                        ' both give a whole-number display.
                        GaugeContainer_M1.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' A resolution of 0 takes this branch rather than the clamp, with the same
                        ' result of no decimals. A resolution of 3 would show 21.456 as 21.456.
                        GaugeContainer_M1.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(0).fgResolution
                    End If

                    ' Digits is reapplied to the small gauge on every refresh. The enlarged copy
                    ' below sets its own value of 16 rather than copying this 11.
                    GaugeContainer_M1.NumericIndicators("Indicator6").Digits = 11
                    ' Value is written after Decimals and Digits, so the reading appears with the
                    ' formatting chosen for this refresh. It also comes before the enlarged-view
                    ' copy, which reads it back.
                    GaugeContainer_M1.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(0).Meas

                    ' The copy below only runs while fg_view_ALL_measure is False, the same
                    ' condition that gates the chart reload in the loop.
                    If fg_view_ALL_measure = False Then
                        ' RT1 is mirrored into the band 0 enlarged view when fg_ViewVar(0) is 0,
                        ' the same index whose MEAS_1 history was just loaded into chart 0.
                        ' Everything is read back from the small controls written above, so the
                        ' copy matches this refresh. Moving this copy above those writes would
                        ' make the enlarged view lag one refresh behind.
                        If fg_ViewVar(0) = 0 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L1.Text
                            ' Lb_H1 is never written in this method, so the enlarged high label
                            ' shows whatever text was set on Lb_H1 elsewhere.
                            Lb_H1_x.Text = Lb_H1.Text
                            ' Lb_M1 was rebuilt at the top of this block, so the enlarged caption
                            ' carries this refresh's caption, not the last one.
                            Lb_M1_x.Text = Lb_M1.Text

                            ' Copying both Visible flags keeps the enlarged view showing the
                            ' number or the qualifier text, whichever the small gauge shows.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M1.NumericIndicators("Indicator6").Visible
                            ' The two flags are copied as a pair. Copying only one could leave the
                            ' enlarged view showing both the number and the qualifier, or neither.
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M1.Labels("Label1").Visible

                            ' Decimals is copied rather than recomputed, so the clamp of negative
                            ' resolutions to 0 applies to the enlarged view too.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M1.NumericIndicators("Indicator6").Decimals

                            ' Label1's text is copied even when the label is hidden. Any old text
                            ' it carries stays invisible because the Visible flag was copied
                            ' above.
                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M1.Labels("Label1").Text

                            ' The enlarged indicator gets 16 digits instead of the small gauge's
                            ' 11.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The value is read from the small gauge rather than from
                            ' ch_vect(0).Meas, so both always show the same number.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M1.NumericIndicators("Indicator6").Value

                            ' This method writes the small gauges' frame colours only in the
                            ' RE/RW/AL branch. The colour copied here is therefore whatever the
                            ' small gauge held before this call.
                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M1.BackFrame.BackColor
                            ' The end colour is copied with BackColor, so the enlarged frame keeps
                            ' the same flat or gradient look as RT1's small gauge.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M1.BackFrame.BackGradientEndColor

                            ' Lb_L1 and Lb_H1 are copied as they stand after the alarm pass in the
                            ' loop above. Their text is copied first, then their colours.
                            Lb_L1_x.BackColor = Lb_L1.BackColor
                            ' These are plain property copies, so their order among themselves
                            ' does not change the result. Only the small controls must be final
                            ' before this point.
                            Lb_H1_x.BackColor = Lb_H1.BackColor

                            ' Fore colours are copied along with back colours, so the enlarged
                            ' labels keep the same contrast as the small ones.
                            Lb_L1_x.ForeColor = Lb_L1.ForeColor
                            ' The colour copies end RT1's mirror. Another band-0 block writes
                            ' _M1_x only when fg_ViewVar(0) holds a different index, which cannot
                            ' happen in the same call.
                            Lb_H1_x.ForeColor = Lb_H1.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT2 is channel index 1 in band 0. Its history column is MEAS_2, and it mirrors into
            ' the _M1_x controls when fg_ViewVar(0) is 1.
            If Info_NET(matr, addr).ch_vect(1).fgChPresent = True Then
                ' This is the same selected-device test as RT1's. A refresh for another device
                ' skips RT2's small controls and its mirror entirely.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT2
                    If Info_NET(matr, addr).ch_vect(1).fgUserCode = False Then
                        ' With fgUserCode False, the caption comes from the two lookups. If they
                        ' return "RH" and "%RH", Lb_M2 reads "RH (%RH)".
                        Lb_M2.Text = StringaMisura(Info_NET(matr, addr).ch_vect(1).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(1).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the only value that drops the bracketed unit after a
                        ' user code. Any other code, 0 included, keeps the brackets.
                        If CInt(Info_NET(matr, addr).ch_vect(1).fgUnitMeas) <> 255 Then
                            ' Here UserCode is concatenated without Trim, so a code of "Room "
                            ' gives "Room  (°C)" with two spaces.
                            Lb_M2.Text = Info_NET(matr, addr).ch_vect(1).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(1).fgUnitMeas) + ")"
                        Else
                            ' A user code made only of spaces trims to empty, so RT2 falls through
                            ' to the unit-only caption.
                            If Info_NET(matr, addr).ch_vect(1).UserCode.Trim <> "" Then
                                Lb_M2.Text = Info_NET(matr, addr).ch_vect(1).UserCode
                            Else
                                ' With unit code 255 and a blank user code, the caption is just
                                ' the bracketed text that unitMeas returns for 255.
                                Lb_M2.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(1).fgUnitMeas) + ")"
                            End If
                        End If
                    End If
                    ' RT2 uses the same rule as RT1: an empty or missing Qualif shows the number,
                    ' and any other text shows the label instead.
                    If Info_NET(matr, addr).ch_vect(1).Qualif = "" Then
                        GaugeContainer_M2.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M2.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M2.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M2.Labels("Label1").Visible = True
                        ' For example, Qualif "ERR" keeps RT2's number hidden until a refresh
                        ' arrives with an empty Qualif.
                        GaugeContainer_M2.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(1).Qualif
                    End If

                    ' Here fgResolution is compared without CInt. For a numeric field this gives
                    ' the same result as RT1's check: negative values become 0 decimals.
                    If Info_NET(matr, addr).ch_vect(1).fgResolution < 0 Then
                        GaugeContainer_M2.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' For example, fgResolution 1 formats a Meas of 3.14159 with one decimal
                        ' on the small gauge.
                        GaugeContainer_M2.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(1).fgResolution
                    End If

                    ' Digits is fixed at 11 on every small gauge whatever the resolution, so only
                    ' Decimals varies from channel to channel.
                    GaugeContainer_M2.NumericIndicators("Indicator6").Digits = 11
                    ' Meas goes to the gauge with no scaling or rounding here. The Decimals set
                    ' just above decides how many places appear.
                    GaugeContainer_M2.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(1).Meas

                    If fg_view_ALL_measure = False Then
                        ' Only one band-0 block can match per call, because fg_ViewVar(0) holds a
                        ' single index. The _M1_x controls therefore always show exactly one of
                        ' RT1 to RT12.
                        If fg_ViewVar(0) = 1 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L2.Text
                            ' RT2's high label text moves into Lb_H1_x, the same enlarged label
                            ' that RT1 uses when the selector is 0.
                            Lb_H1_x.Text = Lb_H2.Text
                            Lb_M1_x.Text = Lb_M2.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M2.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M2.Labels("Label1").Visible

                            ' Decimals is copied before Value, so the enlarged indicator never
                            ' shows RT2's value with the previous channel's decimals.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M2.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M2.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The value is read from GaugeContainer_M2 just after RT2's Meas was
                            ' written to it above, so it is this refresh's reading.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M2.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M2.BackFrame.BackColor
                            ' If RT2's gauge was last coloured by an RE, RW or AL device, that
                            ' colour is carried into the enlarged frame as well.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M2.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L2.BackColor
                            Lb_H1_x.BackColor = Lb_H2.BackColor

                            Lb_L1_x.ForeColor = Lb_L2.ForeColor
                            ' The high label's fore colour is the last property of RT2's mirror.
                            ' After this, _M1_x holds only RT2's state.
                            Lb_H1_x.ForeColor = Lb_H2.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT3 is channel index 2 in band 0, with history column MEAS_3.
            If Info_NET(matr, addr).ch_vect(2).fgChPresent = True Then
                ' The test has to repeat here, because the loop's selection test does not cover
                ' these per-channel blocks.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT3
                    If Info_NET(matr, addr).ch_vect(2).fgUserCode = False Then
                        ' Without a user code, RT3's caption comes from fgTipoMeas and fgUnitMeas
                        ' through the two lookups, with the unit always in brackets.
                        Lb_M3.Text = StringaMisura(Info_NET(matr, addr).ch_vect(2).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(2).fgUnitMeas) + ")"
                    Else
                        ' For example, UserCode "Duct" with unit code 255 gives "Duct", while unit
                        ' code 1 gives "Duct (" followed by unitMeas(1) and ")".
                        If CInt(Info_NET(matr, addr).ch_vect(2).fgUnitMeas) <> 255 Then
                            Lb_M3.Text = Info_NET(matr, addr).ch_vect(2).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(2).fgUnitMeas) + ")"
                        Else
                            ' If UserCode is Nothing, Trim throws a NullReferenceException.
                            ' Outside RT10 nothing catches it, so the exception leaves this method
                            ' and the blocks for RT4 onwards do not run.
                            If Info_NET(matr, addr).ch_vect(2).UserCode.Trim <> "" Then
                                Lb_M3.Text = Info_NET(matr, addr).ch_vect(2).UserCode
                            Else
                                ' This caption has no leading name. For example, "(ppm)" if
                                ' unitMeas returns "ppm" for 255.
                                Lb_M3.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(2).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows RT3's number. Any non-empty text, even a single space,
                    ' switches to the label.
                    If Info_NET(matr, addr).ch_vect(2).Qualif = "" Then
                        GaugeContainer_M3.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M3.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M3.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M3.Labels("Label1").Visible = True
                        ' The label text is set only on the shown path. On the other path Label1
                        ' is only hidden.
                        GaugeContainer_M3.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(2).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(2).fgResolution < 0 Then
                        GaugeContainer_M3.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' A non-negative fgResolution is taken as it stands, with no upper limit
                        ' applied in this method.
                        GaugeContainer_M3.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(2).fgResolution
                    End If
                    GaugeContainer_M3.NumericIndicators("Indicator6").Digits = 11
                    ' The value is written even when Qualif hides the indicator, so the stored
                    ' reading stays current behind the label.
                    GaugeContainer_M3.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(2).Meas

                    If fg_view_ALL_measure = False Then
                        ' The literal 2 must equal this block's channel index, because the
                        ' controls copied are Lb_L3, Lb_H3, Lb_M3 and GaugeContainer_M3.
                        If fg_ViewVar(0) = 2 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L3.Text
                            ' RT3's low label text is copied as Lb_L3 holds it. This method never
                            ' sets Lb_L3's text itself.
                            Lb_H1_x.Text = Lb_H3.Text
                            Lb_M1_x.Text = Lb_M3.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M3.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M3.Labels("Label1").Visible

                            ' The copied Decimals already reflects RT3's clamp, so a negative
                            ' resolution shows as 0 decimals in both views.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M3.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M3.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' With 16 digits on the enlarged indicator and 11 on the small one,
                            ' the two can lay out the same value differently, but the number
                            ' itself is the same.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M3.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M3.BackFrame.BackColor
                            ' The frame's end colour goes with BackColor, so the enlarged frame is
                            ' drawn the same way as GaugeContainer_M3's.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M3.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L3.BackColor
                            Lb_H1_x.BackColor = Lb_H3.BackColor

                            Lb_L1_x.ForeColor = Lb_L3.ForeColor
                            ' The high label's fore colour finishes RT3's mirror.
                            Lb_H1_x.ForeColor = Lb_H3.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT4 is channel index 3 in band 0. Its caption follows the same three-way rule on
            ' fgUserCode, unit code 255 and a blank UserCode.
            If Info_NET(matr, addr).ch_vect(3).fgChPresent = True Then
                ' RT4 is drawn only for the device named in ComboBox1. For any other device its
                ' controls keep their last state.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT4
                    If Info_NET(matr, addr).ch_vect(3).fgUserCode = False Then
                        ' For example, if StringaMisura returns "P" and unitMeas returns "hPa",
                        ' Lb_M4 shows "P (hPa)".
                        Lb_M4.Text = StringaMisura(Info_NET(matr, addr).ch_vect(3).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(3).fgUnitMeas) + ")"
                    Else
                        ' If fgUnitMeas cannot be converted, CInt throws an InvalidCastException,
                        ' which leaves this method and skips RT5 to RT36.
                        If CInt(Info_NET(matr, addr).ch_vect(3).fgUnitMeas) <> 255 Then
                            ' The unit lookup is called again here rather than reused, so the
                            ' bracketed unit always matches the current fgUnitMeas.
                            Lb_M4.Text = Info_NET(matr, addr).ch_vect(3).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(3).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test. Trim makes a blank user code
                            ' count as empty.
                            If Info_NET(matr, addr).ch_vect(3).UserCode.Trim <> "" Then
                                Lb_M4.Text = Info_NET(matr, addr).ch_vect(3).UserCode
                            Else
                                Lb_M4.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(3).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' The number and the label are kept mutually exclusive on RT4 by setting both
                    ' Visible flags on each refresh.
                    If Info_NET(matr, addr).ch_vect(3).Qualif = "" Then
                        GaugeContainer_M4.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M4.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M4.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M4.Labels("Label1").Visible = True
                        ' The qualifier text is whatever the device sent, shown as is in Label1.
                        GaugeContainer_M4.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(3).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(3).fgResolution < 0 Then
                        GaugeContainer_M4.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' For example, fgResolution 2 shows a Meas of 1013.257 as 1013.26 on the
                        ' small gauge, if the indicator rounds to its Decimals.
                        GaugeContainer_M4.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(3).fgResolution
                    End If
                    GaugeContainer_M4.NumericIndicators("Indicator6").Digits = 11
                    ' Value is written last among the small-gauge steps, after the visibility,
                    ' Decimals and Digits settings it depends on.
                    GaugeContainer_M4.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(3).Meas

                    ' While fg_view_ALL_measure is True, the _M1_x controls are not refreshed from
                    ' RT4, even though RT4's small gauge was just updated.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(0) = 3 puts RT4 into the enlarged band 0 view, alongside its
                        ' MEAS_4 history on chart 0.
                        If fg_ViewVar(0) = 3 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L4.Text
                            ' If channel index 3 stops being present while the selector still
                            ' holds 3, this block is skipped, and _M1_x and chart 0 keep their
                            ' last RT4 state.
                            Lb_H1_x.Text = Lb_H4.Text
                            Lb_M1_x.Text = Lb_M4.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M4.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M4.Labels("Label1").Visible

                            ' Decimals is copied rather than recomputed from fgResolution, so both
                            ' views stay in step even if the clamp rule changes.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M4.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M4.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value comes from the small gauge just written, not from
                            ' ch_vect(3).Meas, so the two always show the same reading.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M4.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M4.BackFrame.BackColor
                            ' The end colour copy keeps a flat frame flat in the enlarged view.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M4.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L4.BackColor
                            Lb_H1_x.BackColor = Lb_H4.BackColor

                            Lb_L1_x.ForeColor = Lb_L4.ForeColor
                            ' The high label's fore colour closes RT4's mirror.
                            Lb_H1_x.ForeColor = Lb_H4.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT5 is channel index 4 in band 0, with history column MEAS_5.
            If Info_NET(matr, addr).ch_vect(4).fgChPresent = True Then
                ' RT5 needs both conditions, a present channel and the selected device, before any
                ' of its controls change.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT5
                    If Info_NET(matr, addr).ch_vect(4).fgUserCode = False Then
                        ' The bracketed unit is always added on this path, even when unitMeas
                        ' returns an empty string, which gives a caption such as "T ()".
                        Lb_M5.Text = StringaMisura(Info_NET(matr, addr).ch_vect(4).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(4).fgUnitMeas) + ")"
                    Else
                        ' Comparing the converted number means "255" and 255 are treated the same,
                        ' while a fractional value is first rounded by CInt to the nearest
                        ' integer, with ties going to the even neighbour.
                        If CInt(Info_NET(matr, addr).ch_vect(4).fgUnitMeas) <> 255 Then
                            Lb_M5.Text = Info_NET(matr, addr).ch_vect(4).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(4).fgUnitMeas) + ")"
                        Else
                            ' If the user code is non-blank, it is shown alone and the unit is
                            ' dropped for unit code 255.
                            If Info_NET(matr, addr).ch_vect(4).UserCode.Trim <> "" Then
                                Lb_M5.Text = Info_NET(matr, addr).ch_vect(4).UserCode
                            Else
                                ' This is the only RT5 caption that starts with a bracket.
                                Lb_M5.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(4).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' Checking for an empty Qualif first means the number is the default display
                    ' for RT5.
                    If Info_NET(matr, addr).ch_vect(4).Qualif = "" Then
                        GaugeContainer_M5.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M5.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M5.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M5.Labels("Label1").Visible = True
                        ' The qualifier replaces the number only visually. RT5's Value is still
                        ' written below.
                        GaugeContainer_M5.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(4).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(4).fgResolution < 0 Then
                        GaugeContainer_M5.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' fgResolution goes straight into Decimals. A resolution of 4 shows four
                        ' places, such as 0.5000 for a Meas of 0.5.
                        GaugeContainer_M5.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(4).fgResolution
                    End If
                    GaugeContainer_M5.NumericIndicators("Indicator6").Digits = 11
                    ' RT5's Meas is written after its Decimals are set, so the new reading appears
                    ' with this refresh's decimals.
                    GaugeContainer_M5.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(4).Meas

                    ' When fg_view_ALL_measure is False and the selector is 4, the enlarged view
                    ' follows RT5.
                    If fg_view_ALL_measure = False Then
                        ' When the selector is 4, the enlarged view copies RT5's number or
                        ' qualifier, its decimals and its label colours from the controls written
                        ' just above.
                        If fg_ViewVar(0) = 4 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L5.Text
                            ' Lb_H5 is only read in this method, so its text in the enlarged view
                            ' depends on whatever sets it elsewhere.
                            Lb_H1_x.Text = Lb_H5.Text
                            Lb_M1_x.Text = Lb_M5.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M5.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M5.Labels("Label1").Visible

                            ' The decimals copy comes before the value copy, so RT5's value is
                            ' never shown with another channel's decimals.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M5.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M5.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged view reads RT5's value back from the small gauge
                            ' written in this block.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M5.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M5.BackFrame.BackColor
                            ' The end colour is copied along with BackColor, so both frames match.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M5.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L5.BackColor
                            Lb_H1_x.BackColor = Lb_H5.BackColor

                            Lb_L1_x.ForeColor = Lb_L5.ForeColor
                            ' The fore colour copy ends RT5's mirror.
                            Lb_H1_x.ForeColor = Lb_H5.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT6 is channel index 5 in band 0. The frame-colour section at the top sets RT7
            ' before RT6; that order has no effect, since each gauge is written on its own.
            If Info_NET(matr, addr).ch_vect(5).fgChPresent = True Then
                ' RT6 is skipped for any device not named in ComboBox1.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT6
                    If Info_NET(matr, addr).ch_vect(5).fgUserCode = False Then
                        ' Without a user code, RT6's caption comes from fgTipoMeas and fgUnitMeas,
                        ' with the unit always bracketed.
                        Lb_M6.Text = StringaMisura(Info_NET(matr, addr).ch_vect(5).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(5).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the only value that suppresses the bracketed unit after
                        ' a user code.
                        If CInt(Info_NET(matr, addr).ch_vect(5).fgUnitMeas) <> 255 Then
                            ' If UserCode is empty here, the caption begins with a space, such as
                            ' " (°C)", because no name comes before the bracket.
                            Lb_M6.Text = Info_NET(matr, addr).ch_vect(5).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(5).fgUnitMeas) + ")"
                        Else
                            ' Trim here treats a code of "  " as blank.
                            If Info_NET(matr, addr).ch_vect(5).UserCode.Trim <> "" Then
                                Lb_M6.Text = Info_NET(matr, addr).ch_vect(5).UserCode
                            Else
                                ' This is the unit-only caption for unit code 255 with no usable
                                ' user code.
                                Lb_M6.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(5).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' The qualifier check runs on every refresh, so RT6 switches between number
                    ' and text as soon as Qualif changes.
                    If Info_NET(matr, addr).ch_vect(5).Qualif = "" Then
                        GaugeContainer_M6.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M6.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M6.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M6.Labels("Label1").Visible = True
                        ' Label1's text is updated only when a qualifier is present.
                        GaugeContainer_M6.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(5).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(5).fgResolution < 0 Then
                        ' A negative resolution gives a whole-number display on RT6.
                        GaugeContainer_M6.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M6.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(5).fgResolution
                    End If
                    GaugeContainer_M6.NumericIndicators("Indicator6").Digits = 11
                    ' Meas is assigned after Decimals and Digits, so the new reading appears with
                    ' both already set.
                    GaugeContainer_M6.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(5).Meas


                    ' The mirror is gated on the same fg_view_ALL_measure flag that gates chart
                    ' 0's reload.
                    If fg_view_ALL_measure = False Then
                        ' The literal 5 selects RT6. Changing it without renaming the copied
                        ' controls would show another channel's history on chart 0 next to RT6's
                        ' values.
                        If fg_ViewVar(0) = 5 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L6.Text
                            ' The high label text copied here is Lb_H6's current text, which this
                            ' method does not write.
                            Lb_H1_x.Text = Lb_H6.Text
                            Lb_M1_x.Text = Lb_M6.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M6.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M6.Labels("Label1").Visible

                            ' Decimals is copied before Value, so RT6's reading appears with its
                            ' own decimals in the enlarged view.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M6.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M6.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' This is RT6's value as written just above.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M6.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M6.BackFrame.BackColor
                            ' The end colour copy keeps the enlarged frame identical to RT6's.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M6.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L6.BackColor
                            Lb_H1_x.BackColor = Lb_H6.BackColor

                            Lb_L1_x.ForeColor = Lb_L6.ForeColor
                            ' The fore colour copy ends RT6's mirror.
                            Lb_H1_x.ForeColor = Lb_H6.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT7 is channel index 6 in band 0, with history column MEAS_7.
            If Info_NET(matr, addr).ch_vect(6).fgChPresent = True Then
                ' RT7 follows the same selected-device gate as every other block.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT7
                    If Info_NET(matr, addr).ch_vect(6).fgUserCode = False Then
                        ' For example, lookups returning "CO2" and "ppm" give "CO2 (ppm)".
                        Lb_M7.Text = StringaMisura(Info_NET(matr, addr).ch_vect(6).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(6).fgUnitMeas) + ")"
                    Else
                        ' For a fgUnitMeas that CInt cannot convert, the exception escapes this
                        ' method and RT8 to RT36 are not drawn.
                        If CInt(Info_NET(matr, addr).ch_vect(6).fgUnitMeas) <> 255 Then
                            ' The user code is used as stored here, with no Trim, before the
                            ' bracketed unit.
                            Lb_M7.Text = Info_NET(matr, addr).ch_vect(6).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(6).fgUnitMeas) + ")"
                        Else
                            ' Trim is used only for this test. The caption below shows the code
                            ' untrimmed.
                            If Info_NET(matr, addr).ch_vect(6).UserCode.Trim <> "" Then
                                Lb_M7.Text = Info_NET(matr, addr).ch_vect(6).UserCode
                            Else
                                ' With unit code 255 and a blank code, RT7 shows only the
                                ' bracketed unit text.
                                Lb_M7.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(6).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' A missing Qualif compares equal to "" in VB, so RT7 shows its number.
                    If Info_NET(matr, addr).ch_vect(6).Qualif = "" Then
                        GaugeContainer_M7.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M7.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M7.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M7.Labels("Label1").Visible = True
                        ' The qualifier text is whatever the device sent, shown as is.
                        GaugeContainer_M7.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(6).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(6).fgResolution < 0 Then
                        GaugeContainer_M7.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' fgResolution is used directly when it is zero or above.
                        GaugeContainer_M7.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(6).fgResolution
                    End If
                    ' The small gauge keeps 11 digits whatever RT7's resolution is.
                    GaugeContainer_M7.NumericIndicators("Indicator6").Digits = 11
                    ' The value is written even while Label1 is shown, so it stays current behind
                    ' the qualifier.
                    GaugeContainer_M7.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(6).Meas

                    ' If fg_view_ALL_measure is True, RT7's small gauge is refreshed but _M1_x is
                    ' left alone.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(0) = 6 mirrors RT7. As in every block, the enlarged view's
                        ' Digits is set to 16 rather than copied.
                        If fg_ViewVar(0) = 6 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L7.Text
                            ' Lb_H7's text, set outside this method, is copied into the enlarged
                            ' high label.
                            Lb_H1_x.Text = Lb_H7.Text
                            Lb_M1_x.Text = Lb_M7.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M7.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M7.Labels("Label1").Visible

                            ' The decimals copy keeps RT7's clamp in the enlarged view.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M7.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M7.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value matches RT7's small gauge, which was just
                            ' written.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M7.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M7.BackFrame.BackColor
                            ' The end colour is copied with BackColor so the enlarged frame stays
                            ' flat or graded like the small one.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M7.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L7.BackColor
                            Lb_H1_x.BackColor = Lb_H7.BackColor

                            Lb_L1_x.ForeColor = Lb_L7.ForeColor
                            ' The high label's fore colour completes RT7's mirror.
                            Lb_H1_x.ForeColor = Lb_H7.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT8 is channel index 7 in band 0, with history column MEAS_8.
            If Info_NET(matr, addr).ch_vect(7).fgChPresent = True Then
                ' RT8 changes only for the device named in ComboBox1.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT8
                    If Info_NET(matr, addr).ch_vect(7).fgUserCode = False Then
                        ' The bracketed unit is part of every caption on this path.
                        Lb_M8.Text = StringaMisura(Info_NET(matr, addr).ch_vect(7).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(7).fgUnitMeas) + ")"
                    Else
                        ' Only unit code 255 removes the bracketed unit from a user-code caption.
                        If CInt(Info_NET(matr, addr).ch_vect(7).fgUnitMeas) <> 255 Then
                            ' For example, "Freezer" with unit "°C" gives "Freezer (°C)".
                            Lb_M8.Text = Info_NET(matr, addr).ch_vect(7).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(7).fgUnitMeas) + ")"
                        Else
                            ' A blank or space-only code falls through to the unit-only caption.
                            If Info_NET(matr, addr).ch_vect(7).UserCode.Trim <> "" Then
                                Lb_M8.Text = Info_NET(matr, addr).ch_vect(7).UserCode
                            Else
                                ' This is the unit-only caption for RT8.
                                Lb_M8.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(7).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' Both Visible flags are set in each branch, so RT8 never shows the number and
                    ' the qualifier together.
                    If Info_NET(matr, addr).ch_vect(7).Qualif = "" Then
                        GaugeContainer_M8.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M8.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M8.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M8.Labels("Label1").Visible = True
                        ' Label1 shows RT8's qualifier text as received.
                        GaugeContainer_M8.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(7).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(7).fgResolution < 0 Then
                        ' A negative fgResolution gives 0 decimals on RT8.
                        GaugeContainer_M8.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M8.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(7).fgResolution
                    End If
                    GaugeContainer_M8.NumericIndicators("Indicator6").Digits = 11
                    ' RT8's reading is written after its formatting has been set.
                    GaugeContainer_M8.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(7).Meas

                    ' The flag is checked again here, because the loop's check covered only the
                    ' chart reload.
                    If fg_view_ALL_measure = False Then
                        ' The literal 7 must match RT8's index for the enlarged view and chart 0
                        ' to show the same channel.
                        If fg_ViewVar(0) = 7 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L8.Text
                            ' The enlarged high label takes Lb_H8's current text.
                            Lb_H1_x.Text = Lb_H8.Text
                            Lb_M1_x.Text = Lb_M8.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M8.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M8.Labels("Label1").Visible

                            ' The decimals copy precedes the value copy.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M8.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M8.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The value copy reads back RT8's small gauge.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M8.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M8.BackFrame.BackColor
                            ' The end colour copy pairs with BackColor for a matching frame.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M8.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L8.BackColor
                            Lb_H1_x.BackColor = Lb_H8.BackColor

                            Lb_L1_x.ForeColor = Lb_L8.ForeColor
                            ' The fore colour copy ends RT8's mirror.
                            Lb_H1_x.ForeColor = Lb_H8.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT9 is channel index 8 in band 0, with history column MEAS_9.
            If Info_NET(matr, addr).ch_vect(8).fgChPresent = True Then
                ' RT9 is skipped when another device is selected.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT9
                    If Info_NET(matr, addr).ch_vect(8).fgUserCode = False Then
                        ' For example, "Lux (lx)" if StringaMisura and unitMeas return "Lux" and
                        ' "lx".
                        Lb_M9.Text = StringaMisura(Info_NET(matr, addr).ch_vect(8).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(8).fgUnitMeas) + ")"
                    Else
                        ' CInt turns a stored string such as "255" into a number before the
                        ' comparison.
                        If CInt(Info_NET(matr, addr).ch_vect(8).fgUnitMeas) <> 255 Then
                            ' The user code is shown before the bracketed unit for any unit code
                            ' other than 255.
                            Lb_M9.Text = Info_NET(matr, addr).ch_vect(8).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(8).fgUnitMeas) + ")"
                        Else
                            ' This test is reached only for unit code 255.
                            If Info_NET(matr, addr).ch_vect(8).UserCode.Trim <> "" Then
                                Lb_M9.Text = Info_NET(matr, addr).ch_vect(8).UserCode
                            Else
                                ' This caption is the bracketed unit alone.
                                Lb_M9.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(8).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' The qualifier decides which of the two gauge elements is visible.
                    If Info_NET(matr, addr).ch_vect(8).Qualif = "" Then
                        GaugeContainer_M9.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M9.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M9.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M9.Labels("Label1").Visible = True
                        ' The qualifier text appears in RT9's Label1.
                        GaugeContainer_M9.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(8).Qualif
                    End If
                    If Info_NET(matr, addr).ch_vect(8).fgResolution < 0 Then
                        GaugeContainer_M9.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' For example, a resolution of 1 shows a Meas of 12.34 with one decimal.
                        GaugeContainer_M9.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(8).fgResolution
                    End If

                    ' The small gauge keeps 11 digits.
                    GaugeContainer_M9.NumericIndicators("Indicator6").Digits = 11
                    ' RT9's value is written after its formatting.
                    GaugeContainer_M9.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(8).Meas

                    ' RT9's enlarged copy needs fg_view_ALL_measure to be False.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(0) = 8 mirrors RT9 into the _M1_x controls.
                        If fg_ViewVar(0) = 8 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L9.Text
                            ' The high label text is copied from Lb_H9 as it stands.
                            Lb_H1_x.Text = Lb_H9.Text
                            Lb_M1_x.Text = Lb_M9.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M9.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M9.Labels("Label1").Visible

                            ' The enlarged decimals follow RT9's clamped value.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M9.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M9.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT9's value just written.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M9.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M9.BackFrame.BackColor
                            ' The end colour is copied with BackColor.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M9.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L9.BackColor
                            Lb_H1_x.BackColor = Lb_H9.BackColor

                            Lb_L1_x.ForeColor = Lb_L9.ForeColor
                            ' The fore colour copy ends RT9's mirror.
                            Lb_H1_x.ForeColor = Lb_H9.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT10 is channel index 9 in band 0, with history column MEAS_10.
            If Info_NET(matr, addr).ch_vect(9).fgChPresent = True Then
                ' RT10 needs the selected device too. Only its caption step has a handler around
                ' it.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT10
                    Try
                        ' Only RT10's caption is wrapped in a handler. An exception while building
                        ' it is discarded, Lb_M10 keeps its previous text, and the qualifier,
                        ' value and mirror steps below still run. In the other blocks, the same
                        ' exception would propagate out of this method and skip every later
                        ' channel.
                        If Info_NET(matr, addr).ch_vect(9).fgUserCode = False Then
                            ' This lookup-based caption is inside the handler, so an exception
                            ' from StringaMisura or unitMeas is discarded here.
                            Lb_M10.Text = StringaMisura(Info_NET(matr, addr).ch_vect(9).fgTipoMeas) + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(9).fgUnitMeas) + ")"
                        Else
                            ' A fgUnitMeas that CInt cannot convert is caught here for RT10,
                            ' unlike in any other block.
                            If CInt(Info_NET(matr, addr).ch_vect(9).fgUnitMeas) <> 255 Then
                                ' For RT10 this is the user-code caption with the unit in
                                ' brackets.
                                Lb_M10.Text = Info_NET(matr, addr).ch_vect(9).UserCode + " (" +
                                        unitMeas(Info_NET(matr, addr).ch_vect(9).fgUnitMeas) + ")"
                            Else
                                ' A Nothing UserCode throws here, but for RT10 the handler catches
                                ' it and Lb_M10 keeps its old caption.
                                If Info_NET(matr, addr).ch_vect(9).UserCode.Trim <> "" Then
                                    Lb_M10.Text = Info_NET(matr, addr).ch_vect(9).UserCode
                                Else
                                    ' This is RT10's unit-only caption for unit code 255.
                                    Lb_M10.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(9).fgUnitMeas) + ")"
                                End If
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                    ' This step is outside the handler above, so the qualifier and value steps
                    ' here follow the same rules as in every other block.
                    If Info_NET(matr, addr).ch_vect(9).Qualif = "" Then
                        ' RT10's number is shown whenever Qualif is empty.
                        GaugeContainer_M10.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M10.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M10.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M10.Labels("Label1").Visible = True
                        ' The qualifier text replaces RT10's number on screen.
                        GaugeContainer_M10.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(9).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(9).fgResolution < 0 Then
                        GaugeContainer_M10.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' fgResolution is applied directly when non-negative.
                        GaugeContainer_M10.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(9).fgResolution
                    End If

                    ' The small gauge uses 11 digits, as in every block.
                    GaugeContainer_M10.NumericIndicators("Indicator6").Digits = 11
                    ' RT10's Meas is written last among the small-gauge steps.
                    GaugeContainer_M10.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(9).Meas

                    ' The enlarged copy of RT10 is skipped while fg_view_ALL_measure is True.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(0) = 9 mirrors RT10. Lb_M1_x takes whatever caption Lb_M10
                        ' holds, including one kept from an earlier refresh if building the
                        ' caption failed.
                        If fg_ViewVar(0) = 9 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L10.Text
                            ' Lb_H10's text, set outside this method, is copied.
                            Lb_H1_x.Text = Lb_H10.Text
                            Lb_M1_x.Text = Lb_M10.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M10.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M10.Labels("Label1").Visible

                            ' Copying Decimals keeps RT10's formatting in the enlarged view.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M10.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M10.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT10's small gauge.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M10.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M10.BackFrame.BackColor
                            ' The end colour copy goes with BackColor.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M10.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L10.BackColor
                            Lb_H1_x.BackColor = Lb_H10.BackColor

                            Lb_L1_x.ForeColor = Lb_L10.ForeColor
                            ' The fore colour copy completes RT10's mirror.
                            Lb_H1_x.ForeColor = Lb_H10.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT11 is channel index 10 in band 0, with history column MEAS_11.
            If Info_NET(matr, addr).ch_vect(10).fgChPresent = True Then
                ' RT11 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT11
                    If Info_NET(matr, addr).ch_vect(10).fgUserCode = False Then
                        ' The unit is always bracketed on this path.
                        Lb_M11.Text = StringaMisura(Info_NET(matr, addr).ch_vect(10).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(10).fgUnitMeas) + ")"
                    Else
                        ' This test is where unit code 255 diverges from every other unit code.
                        If CInt(Info_NET(matr, addr).ch_vect(10).fgUnitMeas) <> 255 Then
                            ' For example, "Line A" with unit "V" gives "Line A (V)".
                            Lb_M11.Text = Info_NET(matr, addr).ch_vect(10).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(10).fgUnitMeas) + ")"
                        Else
                            ' A blank user code leads to the unit-only caption.
                            If Info_NET(matr, addr).ch_vect(10).UserCode.Trim <> "" Then
                                Lb_M11.Text = Info_NET(matr, addr).ch_vect(10).UserCode
                            Else
                                ' This is RT11's caption when neither a name nor a usual unit
                                ' applies.
                                Lb_M11.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(10).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT11 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(10).Qualif = "" Then
                        GaugeContainer_M11.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M11.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M11.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M11.Labels("Label1").Visible = True
                        ' The qualifier text is shown in place of RT11's number.
                        GaugeContainer_M11.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(10).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(10).fgResolution < 0 Then
                        ' A negative fgResolution gives RT11 no decimals.
                        GaugeContainer_M11.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M11.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(10).fgResolution
                    End If

                    GaugeContainer_M11.NumericIndicators("Indicator6").Digits = 11
                    ' Meas is written after the formatting, as in every block.
                    GaugeContainer_M11.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(10).Meas

                    ' The mirror for RT11 is gated on fg_view_ALL_measure.
                    If fg_view_ALL_measure = False Then
                        ' The literal 10 selects RT11 for the _M1_x controls.
                        If fg_ViewVar(0) = 10 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L11.Text
                            ' The high label text is copied from Lb_H11.
                            Lb_H1_x.Text = Lb_H11.Text
                            Lb_M1_x.Text = Lb_M11.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M11.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M11.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M11.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M11.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read back from RT11's small gauge.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M11.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M11.BackFrame.BackColor
                            ' The end colour is copied for a matching frame.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M11.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L11.BackColor
                            Lb_H1_x.BackColor = Lb_H11.BackColor

                            Lb_L1_x.ForeColor = Lb_L11.ForeColor
                            ' The fore colour copy ends RT11's mirror.
                            Lb_H1_x.ForeColor = Lb_H11.ForeColor

                        End If
                    End If

                End If
            End If

            ' RT12 is channel index 11, the last one in band 0, with history column MEAS_12.
            If Info_NET(matr, addr).ch_vect(11).fgChPresent = True Then
                ' RT12, the last of band 0, uses the same device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT12
                    If Info_NET(matr, addr).ch_vect(11).fgUserCode = False Then
                        ' The caption combines the measurement name with its bracketed unit.
                        Lb_M12.Text = StringaMisura(Info_NET(matr, addr).ch_vect(11).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(11).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 leads to the name-only or unit-only captions.
                        If CInt(Info_NET(matr, addr).ch_vect(11).fgUnitMeas) <> 255 Then
                            ' The user code comes first, then the bracketed unit.
                            Lb_M12.Text = Info_NET(matr, addr).ch_vect(11).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(11).fgUnitMeas) + ")"
                        Else
                            ' Space-only user codes count as blank.
                            If Info_NET(matr, addr).ch_vect(11).UserCode.Trim <> "" Then
                                Lb_M12.Text = Info_NET(matr, addr).ch_vect(11).UserCode
                            Else
                                ' This is RT12's unit-only caption.
                                Lb_M12.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(11).fgUnitMeas) + ")"
                            End If
                        End If
                    End If
                    ' Qualif decides whether RT12 shows its number or a text label.
                    If Info_NET(matr, addr).ch_vect(11).Qualif = "" Then
                        GaugeContainer_M12.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M12.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M12.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M12.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT12.
                        GaugeContainer_M12.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(11).Qualif
                    End If
                    If Info_NET(matr, addr).ch_vect(11).fgResolution < 0 Then
                        GaugeContainer_M12.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' For example, a resolution of 0 shows a Meas of 7.8 with no decimals.
                        GaugeContainer_M12.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(11).fgResolution
                    End If

                    ' Digits stays at 11.
                    GaugeContainer_M12.NumericIndicators("Indicator6").Digits = 11
                    ' RT12's value is written after its formatting.
                    GaugeContainer_M12.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(11).Meas

                    ' The enlarged view's update for RT12 is gated here.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(0) = 11 is the highest value that band 0 can match.
                        If fg_ViewVar(0) = 11 Then
                            'Single view
                            Lb_L1_x.Text = Lb_L12.Text
                            ' The enlarged high label takes Lb_H12's text.
                            Lb_H1_x.Text = Lb_H12.Text
                            Lb_M1_x.Text = Lb_M12.Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M12.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M1_x.Labels("Label1").Visible = GaugeContainer_M12.Labels("Label1").Visible

                            ' The decimals copy comes before the value copy.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M12.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M1_x.Labels("Label1").Text = GaugeContainer_M12.Labels("Label1").Text

                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT12's small-gauge value.
                            GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = GaugeContainer_M12.NumericIndicators("Indicator6").Value

                            GaugeContainer_M1_x.BackFrame.BackColor = GaugeContainer_M12.BackFrame.BackColor
                            ' The end colour is copied with BackColor.
                            GaugeContainer_M1_x.BackFrame.BackGradientEndColor = GaugeContainer_M12.BackFrame.BackGradientEndColor

                            Lb_L1_x.BackColor = Lb_L12.BackColor
                            Lb_H1_x.BackColor = Lb_H12.BackColor

                            Lb_L1_x.ForeColor = Lb_L12.ForeColor
                            ' This copy ends band 0's last possible mirror.
                            Lb_H1_x.ForeColor = Lb_H12.ForeColor

                        End If
                    End If
                End If
            End If

            ' RT13 is channel index 12, the first one in band 1. From here to RT24 the selector is
            ' fg_ViewVar(1) and the enlarged controls are the _M2_x set.
            If Info_NET(matr, addr).ch_vect(12).fgChPresent = True Then
                ' RT13 starts band 1 and uses the same device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT13
                    If Info_NET(matr, addr).ch_vect(12).fgUserCode = False Then
                        ' For example, "Flow (l/min)" if the lookups return those strings.
                        Lb_M13.Text = StringaMisura(Info_NET(matr, addr).ch_vect(12).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(12).fgUnitMeas) + ")"
                    Else
                        ' Here, too, CInt throws on an unconvertible fgUnitMeas, and the exception
                        ' leaves the method.
                        If CInt(Info_NET(matr, addr).ch_vect(12).fgUnitMeas) <> 255 Then
                            ' The user code is followed by the bracketed unit.
                            Lb_M13.Text = Info_NET(matr, addr).ch_vect(12).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(12).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this blank test.
                            If Info_NET(matr, addr).ch_vect(12).UserCode.Trim <> "" Then
                                Lb_M13.Text = Info_NET(matr, addr).ch_vect(12).UserCode
                            Else
                                ' This is RT13's unit-only caption.
                                Lb_M13.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(12).fgUnitMeas) + ")"
                            End If
                        End If
                    End If
                    ' An empty Qualif keeps RT13's number visible.
                    If Info_NET(matr, addr).ch_vect(12).Qualif = "" Then
                        GaugeContainer_M13.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M13.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M13.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M13.Labels("Label1").Visible = True
                        ' The qualifier text takes the number's place.
                        GaugeContainer_M13.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(12).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(12).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers on RT13.
                        GaugeContainer_M13.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M13.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(12).fgResolution
                    End If
                    GaugeContainer_M13.NumericIndicators("Indicator6").Digits = 11
                    ' RT13's reading is written after its formatting.
                    GaugeContainer_M13.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(12).Meas

                    If fg_view_ALL_measure = False Then
                        ' The check uses fg_ViewVar(1), not fg_ViewVar(0). A band-1 block copied
                        ' without changing both the selector index and the _M2_x names would
                        ' overwrite the band 0 enlarged view.
                        If fg_ViewVar(1) = 12 Then
                            'Single view
                            Lb_L2_x.Text = Lb_L13.Text
                            ' Lb_H13's text is copied into the band 1 enlarged high label.
                            Lb_H2_x.Text = Lb_H13.Text
                            ' Lb_M13 was set at the top of this block, so the enlarged caption is
                            ' current.
                            Lb_M2_x.Text = Lb_M13.Text

                            ' The band 1 enlarged view follows the same copy rules as band 0:
                            ' visibility, decimals, label text, 16 digits, value, frame colours
                            ' and label colours.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M13.NumericIndicators("Indicator6").Visible
                            ' The label's Visible flag is copied along with the indicator's.
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M13.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M13.NumericIndicators("Indicator6").Decimals

                            ' The label text is copied whether the label is shown or hidden.
                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M13.Labels("Label1").Text

                            ' Like the other enlarged views, _M2_x uses 16 digits.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value comes from RT13's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M13.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M13.BackFrame.BackColor
                            ' The end colour copy keeps the frame style.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M13.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L13.BackColor
                            ' The back colour of the high label follows Lb_H13.
                            Lb_H2_x.BackColor = Lb_H13.BackColor

                            Lb_L2_x.ForeColor = Lb_L13.ForeColor
                            ' The fore colour copy ends RT13's mirror.
                            Lb_H2_x.ForeColor = Lb_H13.ForeColor

                        End If
                    End If

                End If
            End If

            ' After the For loop, i holds 36. From here on it is reassigned before each block and
            ' used as the channel index, so each value must equal the control number minus one (13
            ' for Lb_M14 and GaugeContainer_M14). Deleting or reordering one assignment makes the
            ' following block read a different channel into these controls.
            i = 13
            ' RT14 is channel index 13 in band 1, with history column MEAS_14.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT14 uses i = 13. The device gate matches the other blocks.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT14
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption built here goes to Lb_M14, which is fixed to channel index
                        ' 13 only through i.
                        Lb_M14.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' CInt needs a convertible fgUnitMeas for channel index 13 as well.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Pump (bar)" if the unit lookup returns "bar".
                            Lb_M14.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank user code with unit code 255 falls through to the unit-only
                            ' caption.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M14.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT14's unit-only caption.
                                Lb_M14.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT14's qualifier rule is the same as in every block.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M14.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M14.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M14.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M14.Labels("Label1").Visible = True
                        ' The qualifier text replaces RT14's number.
                        GaugeContainer_M14.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative fgResolution gives 0 decimals.
                        GaugeContainer_M14.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M14.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M14.NumericIndicators("Indicator6").Digits = 11
                    ' The value is taken from ch_vect(i), which is channel index 13 here.
                    GaugeContainer_M14.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' Here fg_ViewVar(1) = i compares with 13, which selects RT14 for the
                        ' _M2_x controls and, in the loop, MEAS_14 for chart 1.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L14.Text
                            ' The high label text comes from Lb_H14.
                            Lb_H2_x.Text = Lb_H14.Text
                            Lb_M2_x.Text = Lb_M14.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M14.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M14.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M14.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M14.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read from RT14's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M14.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M14.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M14.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L14.BackColor
                            Lb_H2_x.BackColor = Lb_H14.BackColor

                            Lb_L2_x.ForeColor = Lb_L14.ForeColor
                            ' The fore colour copy ends RT14's mirror.
                            Lb_H2_x.ForeColor = Lb_H14.ForeColor

                        End If
                    End If
                End If
            End If

            ' 14 selects RT15 and history column MEAS_15.
            i = 14
            ' This reads channel index 14 through i, set just above.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT15 changes only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT15
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its bracketed unit.
                        Lb_M15.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 takes the name-only or unit-only caption.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Stack (mg/m3)" if unitMeas returns "mg/m3".
                            Lb_M15.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M15.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT15's unit-only caption.
                                Lb_M15.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' The qualifier rule for RT15 is unchanged from the other blocks.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M15.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M15.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M15.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M15.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT15.
                        GaugeContainer_M15.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution is clamped to 0 decimals.
                        GaugeContainer_M15.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M15.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M15.NumericIndicators("Indicator6").Digits = 11
                    ' RT15's value is written after its formatting.
                    GaugeContainer_M15.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    ' The mirror is skipped while fg_view_ALL_measure is True.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 14 mirrors RT15 into the band 1 enlarged view.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L15.Text
                            ' The enlarged high label copies Lb_H15's text.
                            Lb_H2_x.Text = Lb_H15.Text
                            Lb_M2_x.Text = Lb_M15.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M15.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M15.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M15.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M15.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read back from RT15's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M15.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M15.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M15.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L15.BackColor
                            Lb_H2_x.BackColor = Lb_H15.BackColor

                            Lb_L2_x.ForeColor = Lb_L15.ForeColor
                            ' The fore colour copy ends RT15's mirror.
                            Lb_H2_x.ForeColor = Lb_H15.ForeColor

                        End If
                    End If
                End If
            End If

            ' 15 selects RT16 and history column MEAS_16.
            i = 15
            ' This reads channel index 15 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT16 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT16
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M16.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the only special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The caption is the user code followed by the bracketed unit.
                            Lb_M16.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank code falls through to the unit-only caption.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M16.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT16's unit-only caption.
                                Lb_M16.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows the number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M16.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M16.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M16.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M16.Labels("Label1").Visible = True
                        ' The qualifier text is shown instead of the number.
                        GaugeContainer_M16.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M16.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' For example, a resolution of 3 shows a Meas of 0.1234 with three
                        ' decimals.
                        GaugeContainer_M16.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    ' Digits stays at 11.
                    GaugeContainer_M16.NumericIndicators("Indicator6").Digits = 11
                    ' The value comes from channel index 15.
                    GaugeContainer_M16.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    ' The mirror for RT16 is gated here.
                    If fg_view_ALL_measure = False Then
                        ' With fg_ViewVar(1) = 15, chart 1 holds MEAS_16 and the _M2_x controls
                        ' show RT16.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L16.Text
                            ' Lb_H16's text is copied.
                            Lb_H2_x.Text = Lb_H16.Text
                            Lb_M2_x.Text = Lb_M16.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M16.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M16.Labels("Label1").Visible

                            ' The decimals copy precedes the value copy.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M16.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M16.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT16's small-gauge value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M16.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M16.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M16.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L16.BackColor
                            Lb_H2_x.BackColor = Lb_H16.BackColor

                            Lb_L2_x.ForeColor = Lb_L16.ForeColor
                            ' The fore colour copy ends RT16's mirror.
                            Lb_H2_x.ForeColor = Lb_H16.ForeColor

                        End If
                    End If
                End If
            End If

            ' 16 selects RT17 and history column MEAS_17.
            i = 16
            ' This reads channel index 16 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT17 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT17
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its bracketed unit.
                        Lb_M17.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Here, too, a non-numeric fgUnitMeas throws out of the method.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Silo (%)" if unitMeas returns "%".
                            Lb_M17.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code count as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M17.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT17's unit-only caption.
                                Lb_M17.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT17 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M17.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M17.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M17.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M17.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT17.
                        GaugeContainer_M17.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M17.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' A non-negative fgResolution is used as the decimal count.
                        GaugeContainer_M17.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M17.NumericIndicators("Indicator6").Digits = 11
                    ' RT17's value is written after its formatting.
                    GaugeContainer_M17.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 16 mirrors RT17. The enlarged view copies the hidden or
                        ' shown state of Label1 along with its text.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L17.Text
                            ' Lb_H17's current text is copied.
                            Lb_H2_x.Text = Lb_H17.Text
                            Lb_M2_x.Text = Lb_M17.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M17.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M17.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M17.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M17.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT17's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M17.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M17.BackFrame.BackColor
                            ' The end colour is copied with BackColor.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M17.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L17.BackColor
                            Lb_H2_x.BackColor = Lb_H17.BackColor

                            Lb_L2_x.ForeColor = Lb_L17.ForeColor
                            ' The fore colour copy ends RT17's mirror.
                            Lb_H2_x.ForeColor = Lb_H17.ForeColor

                        End If
                    End If
                End If
            End If

            ' 17 selects RT18 and history column MEAS_18.
            i = 17
            ' This reads channel index 17 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT18 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT18
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M18.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 suppresses the unit after a user code.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M18.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M18.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT18's unit-only caption.
                                Lb_M18.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT18 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M18.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M18.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M18.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M18.Labels("Label1").Visible = True
                        ' The qualifier text takes the number's place.
                        GaugeContainer_M18.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution becomes 0 decimals.
                        GaugeContainer_M18.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M18.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M18.NumericIndicators("Indicator6").Digits = 11
                    ' RT18's value is written after its formatting.
                    GaugeContainer_M18.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas


                    ' The flag gates RT18's mirror.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 17 mirrors RT18 into _M2_x.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L18.Text
                            ' Lb_H18's text is copied.
                            Lb_H2_x.Text = Lb_H18.Text
                            Lb_M2_x.Text = Lb_M18.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M18.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M18.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M18.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M18.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read from RT18's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M18.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M18.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M18.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L18.BackColor
                            Lb_H2_x.BackColor = Lb_H18.BackColor

                            Lb_L2_x.ForeColor = Lb_L18.ForeColor
                            ' The fore colour copy ends RT18's mirror.
                            Lb_H2_x.ForeColor = Lb_H18.ForeColor

                        End If
                    End If

                End If
            End If

            ' 18 selects RT19 and history column MEAS_19.
            i = 18
            ' This reads channel index 18 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT19 follows the selected-device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT19
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M19.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 leads to the shorter captions.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Boiler (°C)".
                            Lb_M19.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A space-only code is treated as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M19.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT19's unit-only caption.
                                Lb_M19.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT19 switches between number and text on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M19.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M19.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M19.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M19.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT19.
                        GaugeContainer_M19.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M19.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M19.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M19.NumericIndicators("Indicator6").Digits = 11
                    ' RT19's value is written after its formatting.
                    GaugeContainer_M19.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 18 mirrors RT19. Its decimals come from the small gauge,
                        ' after the clamp of negative resolutions to 0.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L19.Text
                            ' Lb_H19's text is copied.
                            Lb_H2_x.Text = Lb_H19.Text
                            Lb_M2_x.Text = Lb_M19.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M19.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M19.Labels("Label1").Visible

                            ' The decimals copy keeps RT19's formatting.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M19.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M19.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT19's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M19.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M19.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M19.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L19.BackColor
                            Lb_H2_x.BackColor = Lb_H19.BackColor

                            Lb_L2_x.ForeColor = Lb_L19.ForeColor
                            ' The fore colour copy ends RT19's mirror.
                            Lb_H2_x.ForeColor = Lb_H19.ForeColor

                        End If
                    End If

                End If
            End If

            ' 19 selects RT20 and history column MEAS_20.
            i = 19
            ' This reads channel index 19 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT20 is gated on the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT20
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M20.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The caption is the user code followed by the bracketed unit.
                            Lb_M20.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank code falls through.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M20.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT20's unit-only caption.
                                Lb_M20.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT20 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M20.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M20.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M20.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M20.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT20.
                        GaugeContainer_M20.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M20.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M20.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M20.NumericIndicators("Indicator6").Digits = 11
                    ' RT20's value is written after its formatting.
                    GaugeContainer_M20.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    ' The flag gates RT20's mirror.
                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 19 mirrors RT20 into _M2_x.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L20.Text
                            ' Lb_H20's text is copied.
                            Lb_H2_x.Text = Lb_H20.Text
                            Lb_M2_x.Text = Lb_M20.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M20.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M20.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M20.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M20.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT20's small-gauge value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M20.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M20.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M20.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L20.BackColor
                            Lb_H2_x.BackColor = Lb_H20.BackColor

                            Lb_L2_x.ForeColor = Lb_L20.ForeColor
                            ' The fore colour copy ends RT20's mirror.
                            Lb_H2_x.ForeColor = Lb_H20.ForeColor

                        End If
                    End If

                End If
            End If

            ' 20 selects RT21 and history column MEAS_21.
            i = 20
            ' This reads channel index 20 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT21 changes only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT21
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M21.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' A non-numeric fgUnitMeas throws here and skips RT22 onwards.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M21.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M21.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT21's unit-only caption.
                                Lb_M21.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If
                    ' An empty Qualif shows RT21's number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M21.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M21.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M21.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M21.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT21.
                        GaugeContainer_M21.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M21.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M21.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M21.NumericIndicators("Indicator6").Digits = 11
                    ' RT21's value is written after its formatting.
                    GaugeContainer_M21.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 20 mirrors RT21. The frame colours copied are whatever
                        ' GaugeContainer_M21 held before this call.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L21.Text
                            ' Lb_H21's text is copied.
                            Lb_H2_x.Text = Lb_H21.Text
                            Lb_M2_x.Text = Lb_M21.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M21.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M21.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M21.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M21.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read from RT21's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M21.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M21.BackFrame.BackColor
                            ' The end colour is copied with BackColor.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M21.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L21.BackColor
                            Lb_H2_x.BackColor = Lb_H21.BackColor

                            Lb_L2_x.ForeColor = Lb_L21.ForeColor
                            ' The fore colour copy ends RT21's mirror.
                            Lb_H2_x.ForeColor = Lb_H21.ForeColor

                        End If
                    End If

                End If
            End If

            ' 21 selects RT22 and history column MEAS_22.
            i = 21
            ' This reads channel index 21 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT22 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT22
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M22.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 suppresses the unit.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M22.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M22.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT22's unit-only caption.
                                Lb_M22.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT22 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M22.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M22.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M22.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M22.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT22.
                        GaugeContainer_M22.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M22.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M22.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M22.NumericIndicators("Indicator6").Digits = 11
                    ' RT22's value is written after its formatting.
                    GaugeContainer_M22.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas


                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 21 mirrors RT22 into _M2_x.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L22.Text
                            ' Lb_H22's text is copied.
                            Lb_H2_x.Text = Lb_H22.Text
                            Lb_M2_x.Text = Lb_M22.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M22.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M22.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M22.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M22.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT22's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M22.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M22.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M22.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L22.BackColor
                            Lb_H2_x.BackColor = Lb_H22.BackColor

                            Lb_L2_x.ForeColor = Lb_L22.ForeColor
                            ' The fore colour copy ends RT22's mirror.
                            Lb_H2_x.ForeColor = Lb_H22.ForeColor

                        End If
                    End If
                End If
            End If

            ' 22 selects RT23 and history column MEAS_23.
            i = 22
            ' This reads channel index 22 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT23 is gated on the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT23
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M23.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The caption is the user code followed by the bracketed unit.
                            Lb_M23.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A space-only code is treated as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M23.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT23's unit-only caption.
                                Lb_M23.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows RT23's number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M23.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M23.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M23.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M23.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT23.
                        GaugeContainer_M23.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M23.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M23.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M23.NumericIndicators("Indicator6").Digits = 11
                    ' RT23's value is written after its formatting.
                    GaugeContainer_M23.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 22 mirrors RT23 into the band 1 enlarged view.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L23.Text
                            ' Lb_H23's text is copied.
                            Lb_H2_x.Text = Lb_H23.Text
                            Lb_M2_x.Text = Lb_M23.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M23.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M23.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M23.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M23.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT23's small-gauge value.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M23.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M23.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M23.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L23.BackColor
                            Lb_H2_x.BackColor = Lb_H23.BackColor

                            Lb_L2_x.ForeColor = Lb_L23.ForeColor
                            ' The fore colour copy ends RT23's mirror.
                            Lb_H2_x.ForeColor = Lb_H23.ForeColor

                        End If
                    End If
                End If
            End If

            ' 23 selects RT24, the last channel in band 1, with history column MEAS_24.
            i = 23
            ' This reads channel index 23, the last of band 1, through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT24 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT24
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M24.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 leads to the shorter captions.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M24.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank code falls through.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M24.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT24's unit-only caption.
                                Lb_M24.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT24 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M24.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M24.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M24.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M24.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT24.
                        GaugeContainer_M24.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M24.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M24.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M24.NumericIndicators("Indicator6").Digits = 11
                    ' RT24's value is written after its formatting.
                    GaugeContainer_M24.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(1) = 23 is the highest value that band 1 can match.
                        If fg_ViewVar(1) = i Then
                            'Single view
                            Lb_L2_x.Text = Lb_L24.Text
                            ' Lb_H24's text is copied.
                            Lb_H2_x.Text = Lb_H24.Text
                            Lb_M2_x.Text = Lb_M24.Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M24.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M2_x.Labels("Label1").Visible = GaugeContainer_M24.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M24.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M2_x.Labels("Label1").Text = GaugeContainer_M24.Labels("Label1").Text

                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT24's small gauge.
                            GaugeContainer_M2_x.NumericIndicators("Indicator6").Value = GaugeContainer_M24.NumericIndicators("Indicator6").Value

                            GaugeContainer_M2_x.BackFrame.BackColor = GaugeContainer_M24.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M2_x.BackFrame.BackGradientEndColor = GaugeContainer_M24.BackFrame.BackGradientEndColor

                            Lb_L2_x.BackColor = Lb_L24.BackColor
                            Lb_H2_x.BackColor = Lb_H24.BackColor

                            Lb_L2_x.ForeColor = Lb_L24.ForeColor
                            ' This copy ends band 1's last possible mirror.
                            Lb_H2_x.ForeColor = Lb_H24.ForeColor

                        End If
                    End If

                End If
            End If

            ' 24 selects RT25, the first channel in band 2, with history column MEAS_25. From here
            ' to RT36 the selector is fg_ViewVar(2) and the enlarged controls are the _M3_x set.
            i = 24
            ' This reads channel index 24, the first of band 2, through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT25 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT25
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M25.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' A non-numeric fgUnitMeas throws here and skips RT26 to RT36.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Zone 3 (Pa)" if unitMeas returns "Pa".
                            Lb_M25.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M25.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT25's unit-only caption.
                                Lb_M25.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT25 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M25.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M25.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M25.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M25.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT25.
                        GaugeContainer_M25.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If
                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M25.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M25.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M25.NumericIndicators("Indicator6").Digits = 11
                    ' RT25's value is written after its formatting.
                    GaugeContainer_M25.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' This checks fg_ViewVar(2), so a band 2 channel can only reach the _M3_x
                        ' controls. Using fg_ViewVar(1) here would never match, because that
                        ' selector only holds 12 to 23.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L25.Text
                            ' Lb_H25's text is copied into the band 2 enlarged high label.
                            Lb_H3_x.Text = Lb_H25.Text
                            ' Lb_M25 holds this refresh's caption, built at the top of the block.
                            Lb_M3_x.Text = Lb_M25.Text

                            ' The band 2 enlarged view is copied the same way as the other two, so
                            ' all three enlarged views behave alike.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M25.NumericIndicators("Indicator6").Visible
                            ' The label's Visible flag goes with the indicator's.
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M25.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M25.NumericIndicators("Indicator6").Decimals

                            ' The label text is copied even when the label is hidden.
                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M25.Labels("Label1").Text

                            ' The _M3_x indicator also uses 16 digits.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is read from RT25's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M25.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M25.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M25.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L25.BackColor
                            ' The back colour of the high label follows Lb_H25.
                            Lb_H3_x.BackColor = Lb_H25.BackColor

                            Lb_L3_x.ForeColor = Lb_L25.ForeColor
                            ' The fore colour copy ends RT25's mirror.
                            Lb_H3_x.ForeColor = Lb_H25.ForeColor
                        End If
                    End If

                End If
            End If

            ' 25 selects RT26 and history column MEAS_26.
            i = 25
            ' This reads channel index 25 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT26 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT26
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M26.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 suppresses the unit.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M26.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M26.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT26's unit-only caption.
                                Lb_M26.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT26 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M26.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M26.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M26.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M26.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT26.
                        GaugeContainer_M26.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M26.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M26.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M26.NumericIndicators("Indicator6").Digits = 11
                    ' RT26's value is written after its formatting.
                    GaugeContainer_M26.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 25 mirrors RT26 into _M3_x.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L26.Text
                            ' Lb_H26's text is copied.
                            Lb_H3_x.Text = Lb_H26.Text
                            Lb_M3_x.Text = Lb_M26.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M26.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M26.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M26.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M26.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT26's small-gauge value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M26.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M26.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M26.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L26.BackColor
                            Lb_H3_x.BackColor = Lb_H26.BackColor

                            Lb_L3_x.ForeColor = Lb_L26.ForeColor
                            ' The fore colour copy ends RT26's mirror.
                            Lb_H3_x.ForeColor = Lb_H26.ForeColor
                        End If
                    End If

                End If
            End If

            ' 26 selects RT27 and history column MEAS_27.
            i = 26
            ' This reads channel index 26 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT27 is gated on the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT27
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M27.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M27.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A space-only code is treated as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M27.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT27's unit-only caption.
                                Lb_M27.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT27 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M27.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M27.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M27.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M27.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT27.
                        GaugeContainer_M27.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M27.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M27.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M27.NumericIndicators("Indicator6").Digits = 11
                    ' RT27's value is written after its formatting.
                    GaugeContainer_M27.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 26 mirrors RT27. Its value is read back from
                        ' GaugeContainer_M27 after the write above.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L27.Text
                            ' Lb_H27's text is copied.
                            Lb_H3_x.Text = Lb_H27.Text
                            Lb_M3_x.Text = Lb_M27.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M27.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M27.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M27.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M27.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M27.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M27.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M27.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L27.BackColor
                            Lb_H3_x.BackColor = Lb_H27.BackColor

                            Lb_L3_x.ForeColor = Lb_L27.ForeColor
                            ' The fore colour copy ends RT27's mirror.
                            Lb_H3_x.ForeColor = Lb_H27.ForeColor
                        End If
                    End If
                End If
            End If

            ' 27 selects RT28 and history column MEAS_28.
            i = 27
            ' This reads channel index 27 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT28 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT28
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M28.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 leads to the shorter captions.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M28.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank code falls through.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M28.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT28's unit-only caption.
                                Lb_M28.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows RT28's number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M28.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M28.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M28.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M28.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT28.
                        GaugeContainer_M28.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If
                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M28.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M28.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M28.NumericIndicators("Indicator6").Digits = 11
                    ' RT28's value is written after its formatting.
                    GaugeContainer_M28.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 27 mirrors RT28 into _M3_x.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L28.Text
                            ' Lb_H28's text is copied.
                            Lb_H3_x.Text = Lb_H28.Text
                            Lb_M3_x.Text = Lb_M28.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M28.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M28.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M28.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M28.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT28's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M28.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M28.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M28.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L28.BackColor
                            Lb_H3_x.BackColor = Lb_H28.BackColor

                            Lb_L3_x.ForeColor = Lb_L28.ForeColor
                            ' The fore colour copy ends RT28's mirror.
                            Lb_H3_x.ForeColor = Lb_H28.ForeColor
                        End If
                    End If
                End If
            End If

            ' 28 selects RT29 and history column MEAS_29.
            i = 28
            ' This reads channel index 28 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT29 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT29
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M29.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' A non-numeric fgUnitMeas throws here and skips RT30 onwards.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M29.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M29.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT29's unit-only caption.
                                Lb_M29.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT29 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M29.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M29.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M29.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M29.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT29.
                        GaugeContainer_M29.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M29.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M29.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M29.NumericIndicators("Indicator6").Digits = 11
                    ' RT29's value is written after its formatting.
                    GaugeContainer_M29.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 28 mirrors RT29 into the band 2 enlarged view.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L29.Text
                            ' Lb_H29's text is copied.
                            Lb_H3_x.Text = Lb_H29.Text
                            Lb_M3_x.Text = Lb_M29.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M29.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M29.Labels("Label1").Visible

                            ' The decimals are copied first.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M29.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M29.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT29's small-gauge value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M29.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M29.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M29.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L29.BackColor
                            Lb_H3_x.BackColor = Lb_H29.BackColor

                            Lb_L3_x.ForeColor = Lb_L29.ForeColor
                            ' The fore colour copy ends RT29's mirror.
                            Lb_H3_x.ForeColor = Lb_H29.ForeColor
                        End If
                    End If
                End If
            End If

            ' 29 selects RT30 and history column MEAS_30.
            i = 29
            ' This reads channel index 29 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT30 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT30
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M30.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 suppresses the unit.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M30.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M30.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT30's unit-only caption.
                                Lb_M30.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT30 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M30.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M30.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M30.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M30.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT30.
                        GaugeContainer_M30.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If
                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M30.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M30.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If

                    GaugeContainer_M30.NumericIndicators("Indicator6").Digits = 11
                    ' RT30's value is written after its formatting.
                    GaugeContainer_M30.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 29 mirrors RT30, together with its label colours as left
                        ' by the alarm pass.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L30.Text
                            ' Lb_H30's text is copied.
                            Lb_H3_x.Text = Lb_H30.Text
                            Lb_M3_x.Text = Lb_M30.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M30.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M30.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M30.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M30.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT30's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M30.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M30.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M30.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L30.BackColor
                            Lb_H3_x.BackColor = Lb_H30.BackColor

                            Lb_L3_x.ForeColor = Lb_L30.ForeColor
                            ' The fore colour copy ends RT30's mirror.
                            Lb_H3_x.ForeColor = Lb_H30.ForeColor
                        End If
                    End If
                End If
            End If

            ' 30 selects RT31 and history column MEAS_31.
            i = 30
            ' This reads channel index 30 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT31 is gated on the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT31
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M31.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M31.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A space-only code is treated as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M31.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT31's unit-only caption.
                                Lb_M31.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows RT31's number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M31.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M31.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M31.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M31.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT31.
                        GaugeContainer_M31.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M31.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M31.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M31.NumericIndicators("Indicator6").Digits = 11
                    ' RT31's value is written after its formatting.
                    GaugeContainer_M31.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 30 mirrors RT31 into _M3_x.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L31.Text
                            ' Lb_H31's text is copied.
                            Lb_H3_x.Text = Lb_H31.Text
                            Lb_M3_x.Text = Lb_M31.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M31.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M31.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M31.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M31.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT31's small-gauge value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M31.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M31.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M31.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L31.BackColor
                            Lb_H3_x.BackColor = Lb_H31.BackColor

                            Lb_L3_x.ForeColor = Lb_L31.ForeColor
                            ' The fore colour copy ends RT31's mirror.
                            Lb_H3_x.ForeColor = Lb_H31.ForeColor
                        End If
                    End If

                End If
            End If

            ' 31 selects RT32 and history column MEAS_32.
            i = 31
            ' This reads channel index 31 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT32 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT32
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M32.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 leads to the shorter captions.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M32.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A blank code falls through.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M32.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT32's unit-only caption.
                                Lb_M32.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT32 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M32.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M32.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M32.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M32.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT32.
                        GaugeContainer_M32.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M32.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M32.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M32.NumericIndicators("Indicator6").Digits = 11
                    ' RT32's value is written after its formatting.
                    GaugeContainer_M32.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 31 mirrors RT32 into the band 2 enlarged view.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L32.Text
                            ' Lb_H32's text is copied.
                            Lb_H3_x.Text = Lb_H32.Text
                            Lb_M3_x.Text = Lb_M32.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M32.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M32.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M32.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M32.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT32's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M32.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M32.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M32.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L32.BackColor
                            Lb_H3_x.BackColor = Lb_H32.BackColor

                            Lb_L3_x.ForeColor = Lb_L32.ForeColor
                            ' The fore colour copy ends RT32's mirror.
                            Lb_H3_x.ForeColor = Lb_H32.ForeColor
                        End If
                    End If

                End If
            End If

            ' 32 selects RT33 and history column MEAS_33.
            i = 32
            ' This reads channel index 32 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT33 is drawn only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT33
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M33.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' A non-numeric fgUnitMeas throws here and skips RT34 to RT36.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M33.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M33.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT33's unit-only caption.
                                Lb_M33.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT33 shows its number when Qualif is empty.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M33.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M33.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M33.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M33.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT33.
                        GaugeContainer_M33.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M33.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M33.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M33.NumericIndicators("Indicator6").Digits = 11
                    ' RT33's value is written after its formatting.
                    GaugeContainer_M33.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 32 mirrors RT33 into _M3_x.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L33.Text
                            ' Lb_H33's text is copied.
                            Lb_H3_x.Text = Lb_H33.Text
                            Lb_M3_x.Text = Lb_M33.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M33.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M33.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M33.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M33.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT33's small-gauge value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M33.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M33.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M33.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L33.BackColor
                            Lb_H3_x.BackColor = Lb_H33.BackColor

                            Lb_L3_x.ForeColor = Lb_L33.ForeColor
                            ' The fore colour copy ends RT33's mirror.
                            Lb_H3_x.ForeColor = Lb_H33.ForeColor
                        End If
                    End If

                End If
            End If

            ' 33 selects RT34 and history column MEAS_34.
            i = 33
            ' This reads channel index 33 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT34 follows the device gate.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT34
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M34.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 suppresses the unit.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M34.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Only unit code 255 reaches this test.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M34.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT34's unit-only caption.
                                Lb_M34.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT34 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M34.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M34.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M34.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M34.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT34.
                        GaugeContainer_M34.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M34.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M34.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M34.NumericIndicators("Indicator6").Digits = 11
                    ' RT34's value is written after its formatting.
                    GaugeContainer_M34.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 33 mirrors RT34 into the band 2 enlarged view.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L34.Text
                            ' Lb_H34's text is copied.
                            Lb_H3_x.Text = Lb_H34.Text
                            Lb_M3_x.Text = Lb_M34.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M34.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M34.Labels("Label1").Visible

                            ' Decimals is copied first.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M34.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M34.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT34's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M34.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M34.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M34.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L34.BackColor
                            Lb_H3_x.BackColor = Lb_H34.BackColor

                            Lb_L3_x.ForeColor = Lb_L34.ForeColor
                            ' The fore colour copy ends RT34's mirror.
                            Lb_H3_x.ForeColor = Lb_H34.ForeColor
                        End If
                    End If

                End If
            End If

            ' 34 selects RT35 and history column MEAS_35.
            i = 34
            ' This reads channel index 34 through i.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT35 is gated on the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT35
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M35.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' Unit code 255 is the special case.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' The user code comes before the bracketed unit.
                            Lb_M35.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' A space-only code is treated as blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M35.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT35's unit-only caption.
                                Lb_M35.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' An empty Qualif shows RT35's number.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M35.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M35.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M35.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M35.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT35.
                        GaugeContainer_M35.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives whole numbers.
                        GaugeContainer_M35.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        GaugeContainer_M35.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M35.NumericIndicators("Indicator6").Digits = 11
                    ' RT35's value is written after its formatting.
                    GaugeContainer_M35.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 34 mirrors RT35 into _M3_x.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L35.Text
                            ' Lb_H35's text is copied.
                            Lb_H3_x.Text = Lb_H35.Text
                            Lb_M3_x.Text = Lb_M35.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M35.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M35.Labels("Label1").Visible

                            ' The decimals are copied before the value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M35.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M35.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value is RT35's small-gauge value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M35.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M35.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M35.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L35.BackColor
                            Lb_H3_x.BackColor = Lb_H35.BackColor

                            Lb_L3_x.ForeColor = Lb_L35.ForeColor
                            ' The fore colour copy ends RT35's mirror.
                            Lb_H3_x.ForeColor = Lb_H35.ForeColor
                        End If
                    End If


                End If
            End If

            ' 35 selects RT36, the last channel, with history column MEAS_36. It is the highest
            ' index read, so ch_vect(35) must exist.
            i = 35
            ' As in every block, a missing channel or a non-selected device leaves RT36's controls
            ' as they were.
            If Info_NET(matr, addr).ch_vect(i).fgChPresent = True Then
                ' RT36 changes only for the selected device.
                If ComboBox1.Text = Info_NET(matr, addr).MacAddress Then
                    'RT36
                    If Info_NET(matr, addr).ch_vect(i).fgUserCode = False Then
                        ' The caption is the measurement name with its unit.
                        Lb_M36.Text = StringaMisura(Info_NET(matr, addr).ch_vect(i).fgTipoMeas) + " (" +
                                unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                    Else
                        ' A non-numeric fgUnitMeas throws here, but RT36 is the last block, so
                        ' nothing else is skipped.
                        If CInt(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) <> 255 Then
                            ' For example, "Exhaust (°C)".
                            Lb_M36.Text = Info_NET(matr, addr).ch_vect(i).UserCode + " (" +
                                    unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                        Else
                            ' Trim makes a space-only code blank.
                            If Info_NET(matr, addr).ch_vect(i).UserCode.Trim <> "" Then
                                Lb_M36.Text = Info_NET(matr, addr).ch_vect(i).UserCode
                            Else
                                ' This is RT36's unit-only caption.
                                Lb_M36.Text = "(" + unitMeas(Info_NET(matr, addr).ch_vect(i).fgUnitMeas) + ")"
                            End If
                        End If
                    End If

                    ' RT36 switches on Qualif.
                    If Info_NET(matr, addr).ch_vect(i).Qualif = "" Then
                        GaugeContainer_M36.NumericIndicators("Indicator6").Visible = True
                        GaugeContainer_M36.Labels("Label1").Visible = False
                    Else
                        GaugeContainer_M36.NumericIndicators("Indicator6").Visible = False
                        GaugeContainer_M36.Labels("Label1").Visible = True
                        ' The qualifier text is shown on RT36.
                        GaugeContainer_M36.Labels("Label1").Text = Info_NET(matr, addr).ch_vect(i).Qualif
                    End If

                    If Info_NET(matr, addr).ch_vect(i).fgResolution < 0 Then
                        ' A negative resolution gives 0 decimals.
                        GaugeContainer_M36.NumericIndicators("Indicator6").Decimals = 0
                    Else
                        ' A non-negative fgResolution is used directly.
                        GaugeContainer_M36.NumericIndicators("Indicator6").Decimals = Info_NET(matr, addr).ch_vect(i).fgResolution
                    End If
                    GaugeContainer_M36.NumericIndicators("Indicator6").Digits = 11
                    ' RT36's value is the last small-gauge write of the method.
                    GaugeContainer_M36.NumericIndicators("Indicator6").Value = Info_NET(matr, addr).ch_vect(i).Meas

                    If fg_view_ALL_measure = False Then
                        ' fg_ViewVar(2) = 35 is the highest value any selector can match. A larger
                        ' value leaves the band 2 enlarged view and chart 2 unchanged by this
                        ' call.
                        If fg_ViewVar(2) = i Then
                            'Single view
                            Lb_L3_x.Text = Lb_L36.Text
                            ' Lb_H36's text is copied into the band 2 enlarged high label.
                            Lb_H3_x.Text = Lb_H36.Text
                            Lb_M3_x.Text = Lb_M36.Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Visible = GaugeContainer_M36.NumericIndicators("Indicator6").Visible
                            GaugeContainer_M3_x.Labels("Label1").Visible = GaugeContainer_M36.Labels("Label1").Visible

                            ' Decimals is copied before Value.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Decimals = GaugeContainer_M36.NumericIndicators("Indicator6").Decimals

                            GaugeContainer_M3_x.Labels("Label1").Text = GaugeContainer_M36.Labels("Label1").Text

                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Digits = 16
                            ' The enlarged value mirrors RT36's small gauge.
                            GaugeContainer_M3_x.NumericIndicators("Indicator6").Value = GaugeContainer_M36.NumericIndicators("Indicator6").Value

                            GaugeContainer_M3_x.BackFrame.BackColor = GaugeContainer_M36.BackFrame.BackColor
                            ' The end colour copy matches the frame.
                            GaugeContainer_M3_x.BackFrame.BackGradientEndColor = GaugeContainer_M36.BackFrame.BackGradientEndColor

                            Lb_L3_x.BackColor = Lb_L36.BackColor
                            Lb_H3_x.BackColor = Lb_H36.BackColor

                            Lb_L3_x.ForeColor = Lb_L36.ForeColor
                            ' This is the last statement that can change any control in this
                            ' method.
                            Lb_H3_x.ForeColor = Lb_H36.ForeColor
                        End If
                    End If
                End If
            End If

        End If
    End Sub

End Class
