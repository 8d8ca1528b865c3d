' Implements the main window's handlers for several menu and toolbar commands, a date converter
' and a three-pane chart builder. The click handlers launch external tools (firmware upgrade or
' loader, HID terminal), run the MySQL setup dialog followed by a database update, or trigger a
' data download, depending on the shared fields TipoConnessione, statoConnessione, fg_connect and
' startProcess. Every handler first calls ReinizializzaTimeoutScreenSaver. Chart_new rebuilds one
' of three ZedGraph panes from a DataTable whose column 1 is the X value and columns 2 onward are
' the Y series. It uses the shared date range From_DateMySQL_double and To_DateMySQL_double, and
' it refills the matching myCurve_M1, myCurve_M2 or myCurve_M3 array.
Imports System.Threading
Imports ZedGraph

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a firmware update. When TipoConnessione is "3", it requires statoConnessione = 2 and
    ''' a Yes answer, with No as the default button. If fg_connect is False, it sends a stop-polling
    ''' frame over the HID stream. It then waits one second and starts FwUpgrade.exe. For any other
    ''' connection type, it starts Firmware_Loader_HD35AP.exe with elevation, but only when
    ''' startProcess is set.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Dim strMsg As String
        Dim result As DialogResult
        Dim fwDir As String
        Dim fwFile As String

        ReinizializzaTimeoutScreenSaver()


        If TipoConnessione = "3" Then
            If statoConnessione = 2 Then

                ' chiede conferma per programmazione device Ethernet
                strMsg = StringaTesto(3595)
                result = MessageBox.Show(strMsg, NOME_DELTALOG, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

                If result = DialogResult.No Then Exit Sub

                If fg_connect = False Then
                    ' send stop polling
                    fg_new_command = False
                    ' Frame layout: byte 0 = &H3F, byte 1 = text length, then the text bytes.
                    ' Example: "<000>BTL" plus CR LF is 10 chars, so llBuff = 10, sbuff has
                    ' indices 0..12, the text fills 2..11 and byte 12 stays 0. Convert.ToByte on a
                    ' Char throws above 255, so the command must be single-byte text.
                    Dim command As String = "<000>BTL"
                    ' cntComandi is a shared counter of commands sent, bumped here even though the
                    ' write below may fail.
                    cntComandi += 1
                    Dim timeoutResp As Integer = 0
                    Dim strToSend As String = command & vbCrLf
                    Dim cBuff() As Char = strToSend.ToCharArray
                    Dim llBuff As Integer = strToSend.Length
                    Dim sbuff(llBuff + 2) As Byte
                    For c1 As Integer = 0 To cBuff.Length - 1
                        sbuff(c1 + 2) = Convert.ToByte(cBuff(c1))
                    Next
                    sbuff(0) = &H3F  ' code for command from Application
                    sbuff(1) = llBuff  ' byte length of the command
                    Dim numRetry As Integer = 50
                    Dim tmoutRet As Integer = 2000 'non usato

                    ' A failed write is swallowed, so the sleep and the upgrader launch still
                    ' happen even if the stop command never reached the device.
                    Try
                        currentDeviceStreamHID_HD208.Write(sbuff)
                    Catch ex As Exception
                    End Try

                    timeoutResp = 0

                End If

                ' Wait 1 sec. 
                Thread.Sleep(1000)

                ' The path is built by plain concatenation, so it only resolves if GetAppDir
                ' returns a folder ending in a backslash.
                fwDir = GetAppDir() & "FW_UP_HD208\"
                fwFile = fwDir & "FwUpgrade.exe"

                ' This Start is outside any Try, so a missing FwUpgrade.exe raises its exception
                ' straight out of the click handler.
                Dim args As String = ""
                Dim ps As New Process
                With ps
                    .StartInfo.UseShellExecute = True
                    .StartInfo.Arguments = args
                    .StartInfo.FileName = fwFile
                    .Start()
                End With

            Else
                ' Reached when the type-"3" connection is not in state 2; the user is told and
                ' nothing is launched.
                strMsg = StringaTesto(1659) & " " & StringaTesto(1771) & "!"
                result = MessageBox.Show(strMsg, NOME_DELTALOG, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        Else

            Try

                ' startProcess gates the launch; when False, the click only resets the
                ' screen-saver timeout.
                If startProcess Then
                    Dim LinguaApp As String
                    LinguaApp = Language
                    If LinguaApp = "ESP" Then
                        LinguaApp = "SPA"
                    End If
                    Dim appDir As String = GetAppDir()
                    Dim fn As String = appDir & "Firmware_Loader_HD35AP.exe"
                    Dim args As String = ""
                    Dim ps As New Process
                    With ps
                        .StartInfo.UseShellExecute = True
                        .StartInfo.Arguments = args
                        .StartInfo.FileName = fn
                        ' The "runas" verb needs UseShellExecute = True and asks Windows for
                        ' elevation; if the user refuses or the file is missing, Start throws and
                        ' the empty Catch below hides it.
                        .StartInfo.Verb = "runas"
                        .Start()
                    End With

                End If

            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Starts the HID_CP2110_Terminal tool from its subfolder of the application directory with
    ''' elevation, under the same startProcess gate and silent error handling as the firmware
    ''' loader.
    ''' </summary>
    Private Sub HIDterminalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HIDterminalToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        Try

            If startProcess Then
                Dim LinguaApp As String
                LinguaApp = Language
                If LinguaApp = "ESP" Then
                    LinguaApp = "SPA"
                End If
                Dim appDir As String = GetAppDir()
                Dim fn As String = appDir & "HID_CP2110_Terminal\HID_CP2110_Terminal.exe"
                Dim args As String = ""

                Dim ps As New Process
                With ps
                    .StartInfo.UseShellExecute = True
                    .StartInfo.Arguments = args
                    .StartInfo.FileName = fn
                    .StartInfo.Verb = "runas"
                    .Start()
                End With

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Apart from resetting the screen-saver timeout, this handler only reads the first row of the
    ''' main grid, and does so only when the grid has at least one row.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles Stri_Refresh.Click
        ReinizializzaTimeoutScreenSaver()
        If dataGridView_Principale.RowCount > 0 Then
            Dim rw As DataGridViewRow = dataGridView_Principale.Rows(0)
        End If

    End Sub

    ''' <summary>
    ''' Shows the MySQL settings dialog modally, then runs AlterTableInfonet.UpdateDataBase behind a
    ''' wait form. fg_setup_instruments is True for the whole sequence and cleared only after the
    ''' update returns.
    ''' </summary>
    Private Sub SessionManagerMySQLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SessionManagerMySQLToolStripMenuItem.Click, ToolStripButton1.Click
        ReinizializzaTimeoutScreenSaver()
        fg_setup_instruments = True
        Dim formImpostazioneDatabase As New FormImposta_MySQL
        formImpostazioneDatabase.ShowDialog()

        Me.Refresh()

        ' verifica e adeguamento database
        FormWaitAggiornamentoDataBase.Show()
        ' UpdateDataBase runs on the UI thread and blocks message processing, so these explicit
        ' Refresh calls are what paint the wait form and the main window before and after the
        ' blocking work.
        Me.Refresh()
        FormWaitAggiornamentoDataBase.Refresh()
        AlterTableInfonet.UpdateDataBase()
        Me.Refresh()
        FormWaitAggiornamentoDataBase.Close()
        Me.Refresh()

        fg_setup_instruments = False
    End Sub

    ''' <summary>
    ''' With connection type "3", no dialog opens; the handler only sets fg_req_GI to 0. Any other
    ''' type opens the download dialog modally.
    ''' </summary>
    Private Sub ScaricodatiAPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScaricodatiAPToolStripMenuItem.Click, ToolStripMenuItem10.Click
        ReinizializzaTimeoutScreenSaver()
        If TipoConnessione = "3" Then
            fg_req_GI = 0
        Else
            FormScaricoDati_AP.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Parses a trimmed 12-digit YYMMDDhhmmss string into an OLE Automation date. The year is
    ''' always taken as 20YY. Example: "240315083005" becomes 2024-03-15 08:30:05, which ToOADate
    ''' turns into about 45366.354225 (45366 days plus 30605/86400 of a day). Characters after
    ''' position 12 are ignored.
    ''' </summary>
    Private Function Converti_Data_Ora_YM(ByVal dataOra As String) As Double
        Dim cDataOra As Double = 0

        Try

            Dim stringa As String
            Dim appoggio As String
            Dim stA As String
            Dim stM As String
            Dim stG As String
            Dim stH As String
            Dim stNN As String
            Dim stSS As String
            Dim dt As DateTime

            ' Any failure returns 0: Nothing input, fewer than 12 characters, non-digit pairs, or
            ' an impossible date such as month 13. A Nothing input fails because Trim throws.
            stringa = dataOra.Trim()
            appoggio = "20" & String.Format("{0:00}", CInt(stringa.Substring(0, 2)))
            stA = appoggio
            appoggio = String.Format("{0:00}", CInt(stringa.Substring(2, 2)))
            stM = appoggio
            appoggio = String.Format("{0:00}", CInt(stringa.Substring(4, 2)))
            stG = appoggio
            appoggio = String.Format("{0:00}", CInt(stringa.Substring(6, 2)))
            stH = appoggio
            appoggio = String.Format("{0:00}", CInt(stringa.Substring(8, 2)))
            stNN = appoggio
            appoggio = String.Format("{0:00}", CInt(stringa.Substring(10, 2)))
            stSS = appoggio

            ' The string parts are implicitly converted to Integer for the DateTime constructor;
            ' "{0:00}" has already normalised each pair to two digits.
            dt = New DateTime(stA, stM, stG, stH, stNN, stSS)
            cDataOra = dt.ToOADate()

        Catch ex As Exception
            cDataOra = 0

        End Try

        Return cDataOra

    End Function

    ''' <summary>
    ''' Rebuilds chart pane zg_M1_x, zg_M2_x or zg_M3_x for type 0, 1 or 2; any other type leaves
    ''' every chart untouched. Each DataTable column from index 2 up becomes its own red curve with
    ''' its own Y axis, all plotted against column 1; column 0 is not plotted. Any exception is
    ''' swallowed, which can leave the pane partly rebuilt.
    ''' </summary>
    Private Sub Chart_new(ByVal dt As DataTable, ByVal nuovoGrafico As Boolean, ByVal type As Integer)
        Dim myPane As GraphPane
        Dim g As Graphics
        Select Case type
            Case 0
                Try

                    myPane = zg_M1_x.GraphPane
                    myPane.Title.Text = ""
                    myPane.Title.IsVisible = False
                    myPane.Legend.IsVisible = False
                    myPane.IsFontsScaled = False
                    myPane.XAxis.Scale.FontSpec.Size = 10
                    myPane.XAxis.Title.Text = ""
                    myPane.XAxis.Title.IsVisible = False
                    g = Me.CreateGraphics
                    g.Dispose()

                    myPane.XAxis.Type = AxisType.Date
                    ' Gives a two-line tick label, date over time, using the application
                    ' separators. With "/" and ":" a tick reads "2024/03/15" over "08:30:05".
                    myPane.XAxis.Scale.Format = "yyyy" & SeparatoreData & "MM" & SeparatoreData & "dd" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
                    myPane.XAxis.Scale.MajorStepAuto = True
                    myPane.XAxis.Scale.MinorStepAuto = True

                    ' The X range is pinned to the shared From/To values instead of being
                    ' auto-scaled. Every pane therefore shows the same window, and points outside
                    ' it fall off the visible area.
                    myPane.XAxis.Scale.Min = From_DateMySQL_double
                    myPane.XAxis.Scale.Max = To_DateMySQL_double

                    myPane.XAxis.MinorTic.Size = 1
                    myPane.XAxis.MajorGrid.IsVisible = True
                    myPane.XAxis.MinorGrid.IsVisible = False

                    myPane.XAxis.Scale.IsPreventLabelOverlap = True

                    myPane.XAxis.IsVisible = True

                    ' Clearing objects, curves and Y axes makes each call rebuild from scratch.
                    ' Without clearing YAxisList, every redraw would append another set of axes
                    ' and shift the YAxisIndex pairing below.
                    myPane.GraphObjList.Clear()
                    myPane.CurveList.Clear()

                    If zg_M1_x.GraphPane.YAxisList.Count > 0 Then
                        zg_M1_x.GraphPane.YAxisList.Clear()
                    End If

                    Dim cntCurve As Integer
                    Dim firstSeries As Integer
                    Dim lastSeries As Integer
                    Dim app As Integer

                    cntCurve = 0
                    firstSeries = 2
                    lastSeries = dt.Columns.Count

                    ' One curve slot per Y column. Example: 5 columns gives firstSeries 2, so
                    ' slots 0..2. With exactly 2 columns, the upper bound is -1 and the array is
                    ' empty.
                    ReDim myCurve_M1(0 To lastSeries - firstSeries - 1)

                    If dt.Columns.Count > firstSeries Then
                        app = 0
                        For ptr As Integer = firstSeries To dt.Columns.Count - 1
                            ' With zero rows, no axis or curve is added for any column, and the
                            ' array slots stay Nothing.
                            If dt.Rows.Count > 0 Then
                                ' The point list reads X and Y from the DataTable by column name.
                                ' The X column must therefore hold values in the date units the
                                ' axis expects.
                                Dim myList As New DataSourcePointList
                                Dim yAxis1 As YAxis

                                With myList
                                    .DataSource = dt
                                    .XDataMember = dt.Columns(1).ToString
                                    .YDataMember = dt.Columns(ptr).ToString
                                    .TagDataMember = Nothing
                                    .ZDataMember = Nothing
                                End With

                                yAxis1 = New YAxis
                                With yAxis1
                                    .IsVisible = True
                                    .Title.IsVisible = False
                                    .Title.Text = ""
                                    .Title.FontSpec.Size = 10
                                    .Title.FontSpec.FontColor = Color.Black
                                    .MajorGrid.IsVisible = True
                                    .Scale.FontSpec.Size = 10

                                    ' With auto unticked, the same fixed Min/Max from the text
                                    ' boxes applies to every Y axis. Non-integer text makes CInt
                                    ' throw, which aborts the rebuild after the pane has already
                                    ' been cleared.
                                    If ChkAuto_M1_x.Checked = True Then
                                        .Scale.MinAuto = True
                                        .Scale.MaxAuto = True
                                    Else
                                        .Scale.Min = CInt(TextBoxMinY.Text)
                                        .Scale.Max = CInt(TextBoxMaxY.Text)

                                    End If
                                End With

                                ' Axes are added in the same order as curves. Because the list was
                                ' emptied first, axis N pairs with curve N through YAxisIndex =
                                ' app.
                                myPane.YAxisList.Add(yAxis1)

                                If ChkMarker_M1_x.Checked = True Then
                                    ' Every series uses the same red colour; the marker checkbox
                                    ' only switches circle symbols on or off.
                                    myCurve_M1(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.Circle)
                                Else
                                    myCurve_M1(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.None)
                                End If

                                myCurve_M1(app).Line.IsVisible = True
                                myCurve_M1(app).YAxisIndex = app

                                app = app + 1

                            End If
                        Next
                    End If

                    zg_M1_x.Font = New Font("Courier New", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

                    ' IsShowPointValues makes the control show a point's value in a tooltip when
                    ' the mouse hovers over it.
                    zg_M1_x.IsShowPointValues = True

                    zg_M1_x.AutoSize = True

                    ' AxisChange computes the auto-scaled Y ranges from the freshly added curves.
                    ' It must run before Refresh, or the repaint would use the old scales.
                    zg_M1_x.AxisChange()

                    zg_M1_x.Refresh()

                    zg_M1_x.Visible = True

                Catch ex As Exception
                End Try
            ' Same build as type 0, but for zg_M2_x with ChkAuto_M2_x, ChkMarker_M2_x,
            ' TextBoxMinY2/TextBoxMaxY2 and the myCurve_M2 array.
            Case 1
                Try

                    myPane = zg_M2_x.GraphPane
                    myPane.Title.Text = ""
                    myPane.Title.IsVisible = False
                    myPane.Legend.IsVisible = False
                    myPane.IsFontsScaled = False
                    myPane.XAxis.Scale.FontSpec.Size = 10
                    myPane.XAxis.Title.Text = ""
                    myPane.XAxis.Title.IsVisible = False
                    g = Me.CreateGraphics
                    g.Dispose()

                    myPane.XAxis.Type = AxisType.Date
                    myPane.XAxis.Scale.Format = "yyyy" & SeparatoreData & "MM" & SeparatoreData & "dd" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
                    myPane.XAxis.Scale.MajorStepAuto = True
                    myPane.XAxis.Scale.MinorStepAuto = True

                    myPane.XAxis.Scale.Min = From_DateMySQL_double
                    myPane.XAxis.Scale.Max = To_DateMySQL_double

                    myPane.XAxis.MinorTic.Size = 1
                    myPane.XAxis.MajorGrid.IsVisible = True
                    myPane.XAxis.MinorGrid.IsVisible = False

                    myPane.XAxis.Scale.IsPreventLabelOverlap = True

                    myPane.XAxis.IsVisible = True

                    myPane.GraphObjList.Clear()
                    myPane.CurveList.Clear()

                    If zg_M2_x.GraphPane.YAxisList.Count > 0 Then
                        zg_M2_x.GraphPane.YAxisList.Clear()
                    End If

                    Dim cntCurve As Integer
                    Dim firstSeries As Integer
                    Dim lastSeries As Integer
                    Dim app As Integer

                    cntCurve = 0
                    firstSeries = 2
                    lastSeries = dt.Columns.Count

                    ' myCurve_M2 is resized to one slot per Y column, exactly as for the first
                    ' pane.
                    ReDim myCurve_M2(0 To lastSeries - firstSeries - 1)

                    If dt.Columns.Count > firstSeries Then
                        app = 0
                        For ptr As Integer = firstSeries To dt.Columns.Count - 1
                            If dt.Rows.Count > 0 Then
                                Dim myList As New DataSourcePointList
                                Dim yAxis1 As YAxis

                                With myList
                                    .DataSource = dt
                                    .XDataMember = dt.Columns(1).ToString
                                    .YDataMember = dt.Columns(ptr).ToString
                                    .TagDataMember = Nothing
                                    .ZDataMember = Nothing
                                End With

                                yAxis1 = New YAxis
                                With yAxis1
                                    .IsVisible = True
                                    .Title.IsVisible = False
                                    .Title.Text = ""
                                    .Title.FontSpec.Size = 10
                                    .Title.FontSpec.FontColor = Color.Black
                                    .MajorGrid.IsVisible = True
                                    .Scale.FontSpec.Size = 10

                                    If ChkAuto_M2_x.Checked = True Then
                                        .Scale.MinAuto = True
                                        .Scale.MaxAuto = True
                                    Else
                                        ' The manual limits for this pane come from the second
                                        ' pair of text boxes; a conversion error again leaves the
                                        ' pane cleared but incomplete.
                                        .Scale.Min = CInt(TextBoxMinY2.Text)
                                        .Scale.Max = CInt(TextBoxMaxY2.Text)

                                    End If
                                End With

                                myPane.YAxisList.Add(yAxis1)

                                If ChkMarker_M2_x.Checked = True Then
                                    myCurve_M2(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.Circle)
                                Else
                                    myCurve_M2(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.None)
                                End If

                                myCurve_M2(app).Line.IsVisible = True
                                myCurve_M2(app).YAxisIndex = app

                                app = app + 1

                            End If
                        Next
                    End If

                    zg_M2_x.Font = New Font("Courier New", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

                    zg_M2_x.IsShowPointValues = True

                    zg_M2_x.AutoSize = True

                    zg_M2_x.AxisChange()

                    zg_M2_x.Refresh()

                    zg_M2_x.Visible = True

                Catch ex As Exception
                End Try
            ' Same build again for zg_M3_x, using ChkAuto_M3_x, ChkMarker_M3_x,
            ' TextBoxMinY3/TextBoxMaxY3 and myCurve_M3.
            Case 2
                Try

                    myPane = zg_M3_x.GraphPane
                    myPane.Title.Text = ""
                    myPane.Title.IsVisible = False
                    myPane.Legend.IsVisible = False
                    myPane.IsFontsScaled = False
                    myPane.XAxis.Scale.FontSpec.Size = 10
                    myPane.XAxis.Title.Text = ""
                    myPane.XAxis.Title.IsVisible = False
                    g = Me.CreateGraphics
                    g.Dispose()

                    myPane.XAxis.Type = AxisType.Date
                    myPane.XAxis.Scale.Format = "yyyy" & SeparatoreData & "MM" & SeparatoreData & "dd" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
                    myPane.XAxis.Scale.MajorStepAuto = True
                    myPane.XAxis.Scale.MinorStepAuto = True

                    myPane.XAxis.Scale.Min = From_DateMySQL_double
                    myPane.XAxis.Scale.Max = To_DateMySQL_double

                    myPane.XAxis.MinorTic.Size = 1
                    myPane.XAxis.MajorGrid.IsVisible = True
                    myPane.XAxis.MinorGrid.IsVisible = False

                    myPane.XAxis.Scale.IsPreventLabelOverlap = True

                    myPane.XAxis.IsVisible = True

                    myPane.GraphObjList.Clear()
                    myPane.CurveList.Clear()

                    If zg_M3_x.GraphPane.YAxisList.Count > 0 Then
                        zg_M3_x.GraphPane.YAxisList.Clear()
                    End If

                    Dim cntCurve As Integer
                    Dim firstSeries As Integer
                    Dim lastSeries As Integer
                    Dim app As Integer

                    cntCurve = 0
                    firstSeries = 2
                    lastSeries = dt.Columns.Count

                    ' myCurve_M3 gets one slot per column from index 2 up. Its previous contents
                    ' are discarded, because ReDim without Preserve is used.
                    ReDim myCurve_M3(0 To lastSeries - firstSeries - 1)

                    If dt.Columns.Count > firstSeries Then
                        app = 0
                        For ptr As Integer = firstSeries To dt.Columns.Count - 1
                            If dt.Rows.Count > 0 Then
                                Dim myList As New DataSourcePointList
                                Dim yAxis1 As YAxis

                                With myList
                                    .DataSource = dt
                                    .XDataMember = dt.Columns(1).ToString
                                    .YDataMember = dt.Columns(ptr).ToString
                                    .TagDataMember = Nothing
                                    .ZDataMember = Nothing
                                End With

                                yAxis1 = New YAxis
                                With yAxis1
                                    .IsVisible = True
                                    .Title.IsVisible = False
                                    .Title.Text = ""
                                    .Title.FontSpec.Size = 10
                                    .Title.FontSpec.FontColor = Color.Black
                                    .MajorGrid.IsVisible = True
                                    .Scale.FontSpec.Size = 10

                                    If ChkAuto_M3_x.Checked = True Then
                                        .Scale.MinAuto = True
                                        .Scale.MaxAuto = True
                                    Else
                                        .Scale.Min = CInt(TextBoxMinY3.Text)
                                        .Scale.Max = CInt(TextBoxMaxY3.Text)

                                    End If
                                End With

                                myPane.YAxisList.Add(yAxis1)

                                If ChkMarker_M3_x.Checked = True Then
                                    myCurve_M3(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.Circle)
                                Else
                                    myCurve_M3(app) = myPane.AddCurve("", myList, Color.Red, SymbolType.None)
                                End If

                                myCurve_M3(app).Line.IsVisible = True
                                ' Binding the curve to axis index app keeps each series on its own
                                ' vertical scale rather than sharing the first axis.
                                myCurve_M3(app).YAxisIndex = app

                                app = app + 1

                            End If
                        Next
                    End If

                    zg_M3_x.Font = New Font("Courier New", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

                    zg_M3_x.IsShowPointValues = True

                    zg_M3_x.AutoSize = True

                    ' Recomputes the scales before the repaint, as for the other panes, so
                    ' auto-ranged axes match the new data.
                    zg_M3_x.AxisChange()

                    zg_M3_x.Refresh()

                    zg_M3_x.Visible = True

                Catch ex As Exception
                End Try
        End Select
    End Sub

End Class
