Partial Public Class FormViewSQL

    ''' <summary>
    ''' Fills the scale list with the spans of CalcTimeScale and the scroll list with "follow the
    ''' scale" before them, selects what FormViewSQL_FormClosing saved in scale_scroll.txt (the last
    ''' day at one-hour steps without it) and shows the last day.
    ''' </summary>
    Private Sub FormViewSQL_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim spans() As String = {"5 min", "10 min", "30 min", "1 h", "2 h", "4 h", "6 h", "9 h", "12 h", "1 d", "2 d", "3 d", "4 d", "5 d", "6 d", "7 d", "14 d", "30 d", "60 d", "365 d"}
        ComboBox_Scale.Items.Clear() : ComboBox_Scale.Items.AddRange(spans)
        ComboBox_Scroll.Items.Clear() : ComboBox_Scroll.Items.Add("auto") : ComboBox_Scroll.Items.AddRange(spans)
        Try
            Dim v() As String = IO.File.ReadAllText(DirectoryIni & "scale_scroll.txt").Split(";"c)
            ComboBox_Scale.SelectedIndex = CInt(v(0)) : ComboBox_Scroll.SelectedIndex = CInt(v(1))
        Catch ex As Exception
            ComboBox_Scale.SelectedIndex = 9 : ComboBox_Scroll.SelectedIndex = 4
        End Try
        DateTimePicker1.Value = Now.AddDays(-1) : DateTimePicker2.Value = DateTimePicker1.Value
        DateTimePicker3.Value = Now : DateTimePicker4.Value = DateTimePicker3.Value
        SetDateFromTo()
        MDIParent1.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any click, move or resize restarts the screen-saver timeout.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move, MySQL_data.Click, MySQL_status.Click, DumpBackground.Click, ToolStripLabel1.Click, ToolStripButton4.DragDrop, ComboBox_Scroll.SelectedIndexChanged,
            dataGridView_InfoNet.ColumnHeaderMouseClick, dataGridView_SelectColor.ColumnHeaderMouseClick, Button6.MouseClick, Button7.MouseClick, CheckBox1.MouseClick, CheckBox2.MouseClick, Ck_Alarm_ASYNC.MouseClick, Ck_Alarm_HIGH_Marker.MouseClick,
            Ck_Alarm_LOW_Marker.MouseClick, Ck_Curve.MouseClick, Ck_Marker.MouseClick, ComboBox1.MouseClick, Label1.MouseClick, Label2.MouseClick, Label3.MouseClick, Label4.MouseClick, Label5.MouseClick, Panel1.MouseClick, SplitContainer1.MouseClick,
            StatusStrip.MouseClick, TabControl1.MouseClick, TabControl2.MouseClick, TabControl3.MouseClick, TabControl4.MouseClick, TabPage1.MouseClick, Tab_Graph.MouseClick, TableLayoutPanel1.MouseClick, ToolStrip1.MouseClick,
            dataGridView_InfoNet.MouseClick, dataGridView_SelectColor.MouseClick, dataGridView_Statistics.MouseClick, treeViewListMySQL.MouseClick, treeViewMySQL.MouseClick, zg1.MouseClick, zg2.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub ToolStripExit_Click(sender As Object, e As EventArgs) Handles ToolStripExit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

    Private Sub ToolStripHelp_Click(sender As Object, e As EventArgs) Handles ToolStripHelp.Click
        ReinizializzaTimeoutScreenSaver()
        arg_help_view = "Home.htm#Viscustom"
        Dim frm_help As New FormHelpView
        frm_help.Show()
    End Sub

    ''' <summary>
    ''' The audit trail of the 21 CFR part 11 mode, as the main window opens it (not in demo mode).
    ''' </summary>
    Private Sub ToolStripButton_cfr21_Click(sender As Object, e As EventArgs) Handles ToolStripButton_cfr21.Click
        ReinizializzaTimeoutScreenSaver()
        If demo_program Then Exit Sub
        FormAuditTrail.ShowDialog()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged, DateTimePicker2.ValueChanged, DateTimePicker3.ValueChanged, DateTimePicker4.ValueChanged
        ReinizializzaTimeoutScreenSaver()
        SetDateFromTo()
    End Sub

    ''' <summary>
    ''' A tree selection becomes the node that the next reading loads: the databases' tree reads a
    ''' database, device or measure, the collections' tree a whole collection.
    ''' </summary>
    Private Sub treeViewListMySQL_AfterSelect(sender As Object, e As EventArgs) Handles treeViewListMySQL.AfterSelect, TabControl2.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        If BackgroundWorker4.IsBusy Then Exit Sub
        fg_select_collezione = (TabControl2.SelectedTab Is Tab_Collections)
        nodeSelect = If(fg_select_collezione, treeViewListMySQL.SelectedNode, treeViewMySQL.SelectedNode)
        fg_newNodeSelect = True
    End Sub

    ''' <summary>
    ''' The check boxes above the trees expand or collapse them whole.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged, CheckBox3.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        Dim albero As TreeView = If(sender Is CheckBox2, treeViewMySQL, treeViewListMySQL)
        fg_collapsed = Not CType(sender, CheckBox).Checked
        If fg_collapsed Then albero.CollapseAll() Else albero.ExpandAll()
    End Sub

    ''' <summary>
    ''' Reads the selected node between the dates chosen (in the background, BackgroundWorker4);
    ''' the ">>" buttons beside the trees read their tree's selection.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click, Button5.Click, Button6.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is Button5 Then TabControl2.SelectedTab = Tab_DataBase
        If sender Is Button6 Then TabControl2.SelectedTab = Tab_Collections
        treeViewListMySQL_AfterSelect(sender, Nothing)
        If nodeSelect Is Nothing OrElse BackgroundWorker4.IsBusy OrElse fg_MySQL_Connect = False Then Exit Sub
        ToolStripRefresh.Image = My.Resources.Resources.recycle1
        BackgroundWorker4.RunWorkerAsync(nodeSelect)
    End Sub

    Private Sub BackgroundWorker4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        e.Result = Load_dataMySQL(CType(e.Argument, TreeNode))
    End Sub

    Private Sub BackgroundWorker4_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker4.ProgressChanged
        DumpBackground.Text = e.ProgressPercentage & " %"
    End Sub

    ''' <summary>
    ''' Shows each table read in a page of its own (the grids that the reports and the PDF export
    ''' read), then the chart and the statistics of the period.
    ''' </summary>
    Private Sub BackgroundWorker4_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted
        ToolStripRefresh.Image = My.Resources.Resources.data_refresh
        If e.Error IsNot Nothing Then
            MySQL_status.Text = e.Error.Message
            Exit Sub
        End If
        dset = CType(e.Result, DataSet)
        TabControl1.TabPages.Clear()
        ReDim TabPage(dset.Tables.Count - 1)
        ReDim DataGridView_ViewMySQL(dset.Tables.Count - 1)
        Dim righe As Integer = 0
        For k As Integer = 0 To dset.Tables.Count - 1
            DataGridView_ViewMySQL(k) = New DataGridView With {.Name = dset.Tables(k).TableName, .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = dset.Tables(k)}
            TabPage(k) = New System.Windows.Forms.TabPage(dset.Tables(k).TableName)
            TabPage(k).Controls.Add(DataGridView_ViewMySQL(k))
            TabControl1.TabPages.Add(TabPage(k))
            righe += dset.Tables(k).Rows.Count
        Next
        MySQL_data.Text = righe.ToString
        If dset.Tables.Count > 0 AndAlso nodeSelect IsNot Nothing Then Chart_draw(dset, nodeSelect, False)
        Ck_Marker_CheckedChanged(Nothing, Nothing)
        If listStatistics_Query IsNot Nothing Then Visualizza_statistica_1()
        fg_newNodeSelect = False
    End Sub

    ''' <summary>
    ''' Auto refresh: every cntTimeRefresh ticks (timeRefresh ms each) the period is moved up to now
    ''' and the selected node is read again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Static conta As Integer = 0
        conta += 1
        If conta < cntTimeRefresh Then Exit Sub
        conta = 0
        DateTimePicker3.Value = Now : DateTimePicker4.Value = DateTimePicker3.Value
        If Not BackgroundWorker4.IsBusy Then ToolStripButton4_Click(Timer1, Nothing)
    End Sub

    Private Sub AutoaggToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutoaggToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        AutoaggToolStripMenuItem.Checked = Not AutoaggToolStripMenuItem.Checked
        Timer1.Interval = timeRefresh
        Timer1.Enabled = AutoaggToolStripMenuItem.Checked
    End Sub

    ''' <summary>
    ''' The auto refresh interval, asked in seconds (whole numbers from 1).
    ''' </summary>
    Private Sub SetupintvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupintvToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        Dim s As String = InputBox(SetupintvToolStripMenuItem.Text & " [s]", NOME_DELTALOG, CStr(cntTimeRefresh * timeRefresh \ 1000))
        Dim n As Integer
        If Integer.TryParse(s, n) AndAlso n > 0 Then cntTimeRefresh = Math.Max(1, n * 1000 \ timeRefresh)
    End Sub

    ''' <summary>
    ''' The window of the chart: Scale gives its width (CalcTimeScale), the arrows move it by the
    ''' scroll step (CalcTimeScroll), first/last put it at the start/end of the period read, the
    ''' double arrow shows the whole period.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, ToolStripFirst.Click, ToolStripLast.Click, ComboBox_Scale.SelectedIndexChanged
        ReinizializzaTimeoutScreenSaver()
        With zg1.GraphPane.XAxis.Scale
            Dim larghezza As Double = CalcTimeScale().TotalDays
            Dim passo As Double = CalcTimeScroll().TotalDays
            If sender Is Button1 Then .Min += passo
            If sender Is Button2 Then .Min -= passo
            If sender Is ToolStripFirst Then .Min = From_DateMySQL_double
            If sender Is Button4 OrElse sender Is ToolStripLast Then .Min = To_DateMySQL_double - larghezza
            .Max = .Min + larghezza
            If sender Is Button3 Then .Min = From_DateMySQL_double : .Max = To_DateMySQL_double
        End With
        SetZedGraph_XAxis_Scale(ComboBox_Scale.SelectedIndex)
        zg1.AxisChange()
        zg1.Invalidate()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ReinizializzaTimeoutScreenSaver()
        zg1.ZoomPane(zg1.GraphPane, 0.5, New PointF(zg1.GraphPane.Chart.Rect.Left + zg1.GraphPane.Chart.Rect.Width / 2, zg1.GraphPane.Chart.Rect.Top + zg1.GraphPane.Chart.Rect.Height / 2), True)
    End Sub

    ''' <summary>
    ''' Markers, lines and alarm markers of the curves: the alarm markers are read by Load_dataMySQL
    ''' at the next reading.
    ''' </summary>
    Private Sub Ck_Marker_CheckedChanged(sender As Object, e As EventArgs) Handles Ck_Marker.CheckedChanged, Ck_Curve.CheckedChanged, Ck_Alarm_LOW_Marker.CheckedChanged, Ck_Alarm_HIGH_Marker.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        fg_curve_marker = Ck_Marker.Checked
        fg_curve_visible = Ck_Curve.Checked
        fg_alarm_LOW_marker = Ck_Alarm_LOW_Marker.Checked
        fg_alarm_HIGH_marker = Ck_Alarm_HIGH_Marker.Checked
        For Each curva As ZedGraph.CurveItem In zg1.GraphPane.CurveList
            If TypeOf curva IsNot ZedGraph.LineItem Then Continue For
            CType(curva, ZedGraph.LineItem).Symbol.Type = If(fg_curve_marker, ZedGraph.SymbolType.Circle, ZedGraph.SymbolType.None)
            CType(curva, ZedGraph.LineItem).Line.IsVisible = fg_curve_visible
        Next
        zg1.Invalidate()
    End Sub

    ''' <summary>
    ''' The second chart shows the averages of the curves over the interval chosen in ComboBox1
    ''' (SetDateFromTo offers those that fit the period: all values, hour, day, week, month).
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ReinizializzaTimeoutScreenSaver()
        zg2.Visible = CheckBox1.Checked
        If CheckBox1.Checked Then Button7_Click(sender, e)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ReinizializzaTimeoutScreenSaver()
        Dim giorni() As Double = {0, 1 / 24, 1, 7, 30}
        Dim passo As Double = giorni(Math.Max(0, ComboBox1.SelectedIndex))
        Dim pane As ZedGraph.GraphPane = zg2.GraphPane
        pane.CurveList.Clear()
        pane.Title.Text = zg1.GraphPane.Title.Text & " - " & ComboBox1.Text
        pane.XAxis.Type = ZedGraph.AxisType.Date
        For Each curva As ZedGraph.CurveItem In zg1.GraphPane.CurveList
            Dim medie As New ZedGraph.PointPairList
            For Each gruppo In Enumerable.Range(0, curva.Points.Count).Select(Function(i) curva.Points(i)).GroupBy(Function(p) If(passo = 0, p.X, Math.Floor(p.X / passo) * passo))
                medie.Add(gruppo.Key, gruppo.Average(Function(p) p.Y))
            Next
            pane.AddCurve(curva.Label.Text, medie, curva.Color, ZedGraph.SymbolType.None)
        Next
        zg2.AxisChange()
        zg2.Invalidate()
    End Sub

    ''' <summary>
    ''' Chart colours: background (ColorGraph.txt entry 0) and axes (entry 1) are saved where
    ''' Setup_ColoriGrafico reads them and applied again.
    ''' </summary>
    Private Sub SfondoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SfondoToolStripMenuItem.Click, AssiToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        Dim indice As Integer = If(sender Is SfondoToolStripMenuItem, 0, 1)
        colorDialog1.Color = colorGraph(indice)
        If colorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        colorGraph(indice) = colorDialog1.Color
        IO.File.WriteAllText(DirectoryIni & "ColorGraph.txt", String.Join(",", colorGraph.Select(Function(c) c.ToArgb.ToString)), System.Text.Encoding.ASCII)
        Setup_ColoriGrafico()
    End Sub

    Private Sub ShowhideyaxisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowhideyaxisToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        For Each asse As ZedGraph.YAxis In zg1.GraphPane.YAxisList
            asse.IsVisible = Not asse.IsVisible
        Next
        zg1.AxisChange()
        zg1.Invalidate()
    End Sub

    ''' <summary>
    ''' A click on the "show" cell (column 4) of a curve hides or shows it, one on its colour (column
    ''' 7) picks a new colour; the chart is drawn again from the data read.
    ''' </summary>
    Private Sub dataGridView_SelectColor_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridView_SelectColor.CellContentClick
        ReinizializzaTimeoutScreenSaver()
        If e.RowIndex < 0 Then Exit Sub
        Dim cella As DataGridViewCell = dataGridView_SelectColor.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If e.ColumnIndex = 4 Then
            dataGridView_SelectColor.CommitEdit(DataGridViewDataErrorContexts.Commit)
        ElseIf e.ColumnIndex = 7 Then
            colorDialog1.Color = colorName(e.RowIndex)
            If colorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            colorName(e.RowIndex) = colorDialog1.Color
            cella.Style.BackColor = colorDialog1.Color
        Else
            Exit Sub
        End If
        If dset.Tables.Count > 0 AndAlso nodeSelect IsNot Nothing Then Chart_draw(dset, nodeSelect, False)
    End Sub

    ''' <summary>
    ''' setup_csv chooses the file that export_csv writes (filenameExcel); export_csv writes the table
    ''' of the page shown, a header line and one line a row, fields parted by the list separator.
    ''' </summary>
    Private Sub SetupcsvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupcsvToolStripMenuItem.Click, ExportcsvToolStripMenuItem.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is SetupcsvToolStripMenuItem OrElse String.IsNullOrEmpty(filenameExcel) Then
            Using dlg As New SaveFileDialog With {.InitialDirectory = DirectoryDati, .Filter = "CSV|*.csv|All Files|*.*", .FileName = "export.csv"}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                filenameExcel = dlg.FileName
            End Using
        End If
        If sender Is SetupcsvToolStripMenuItem OrElse TabControl1.SelectedIndex < 0 OrElse TabControl1.SelectedIndex >= dset.Tables.Count Then Exit Sub
        Dim tabella As DataTable = dset.Tables(TabControl1.SelectedIndex)
        Dim testo As New System.Text.StringBuilder
        testo.AppendLine(String.Join(SeparatoreElenco, tabella.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        For Each riga As DataRow In tabella.Rows
            testo.AppendLine(String.Join(SeparatoreElenco, riga.ItemArray.Select(Function(v) Convert.ToString(v))))
        Next
        IO.File.WriteAllText(filenameExcel, testo.ToString)
        MySQL_status.Text = filenameExcel
    End Sub

    ''' <summary>
    ''' The printers of the toolbar: the chart (ToolStripButton3) and the report of the rows of the
    ''' page shown (ToolStripButton7, FormReport_Measure; ToolStripButton6, FormReport_Measure_1).
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click, ToolStripButton6.Click, ToolStripButton7.Click
        ReinizializzaTimeoutScreenSaver()
        If sender Is ToolStripButton3 Then
            zg1.DoPrint()
        ElseIf TabControl1.SelectedIndex >= 0 AndAlso TabControl1.SelectedIndex < DataGridView_ViewMySQL.Length Then
            datagrid_index = TabControl1.SelectedIndex
            If sender Is ToolStripButton7 Then FormReport_Measure.ShowDialog() Else FormReport_Measure_1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' The files the sections of TableHeader's report read, in cartella: data.csv, the table of the
    ''' page shown (header and rows, each field followed by ";", an empty field as " " so that the
    ''' tokens keep their columns), and stat.txt, the statistics of the measures (name, max, min,
    ''' avg, stddev, mkt), as the viewer's own PDF prints them.
    ''' </summary>
    Friend Sub ScriviDatiReport(ByVal cartella As String)
        IO.Directory.CreateDirectory(cartella)
        Dim campi = Function(valori As IEnumerable(Of Object)) String.Concat(valori.Select(Function(v) If(Convert.ToString(v) = "", " ", Convert.ToString(v)) & ";"))
        Dim dati As New System.Text.StringBuilder
        If TabControl1.SelectedIndex >= 0 AndAlso TabControl1.SelectedIndex < dset.Tables.Count Then
            Dim tabella As DataTable = dset.Tables(TabControl1.SelectedIndex)
            dati.AppendLine(campi(tabella.Columns.Cast(Of DataColumn).Select(Function(c) CObj(c.ColumnName))))
            For Each riga As DataRow In tabella.Rows
                dati.AppendLine(campi(riga.ItemArray))
            Next
        End If
        IO.File.WriteAllText(cartella & "data.csv", dati.ToString)
        Dim statistica As New System.Text.StringBuilder(campi({"", "max", "min", "avg", "stddev", "mkt"}) & vbCrLf)
        For Each riga As DataGridViewRow In dataGridView_Statistics.Rows
            If riga.IsNewRow Then Continue For
            statistica.AppendLine(campi({riga.HeaderCell.Value & " " & riga.Cells(3).Value}.Concat(Enumerable.Range(4, 5).Select(Function(c) riga.Cells(c).FormattedValue))))
        Next
        IO.File.WriteAllText(cartella & "stat.txt", statistica.ToString)
    End Sub

    ''' <summary>
    ''' With no curve the chart says so in its middle.
    ''' </summary>
    Private Sub zg1_Paint(sender As Object, e As PaintEventArgs) Handles zg1.Paint
        If zg1.GraphPane.CurveList.Count > 0 Then Exit Sub
        TextRenderer.DrawText(e.Graphics, "- - -", zg1.Font, zg1.ClientRectangle, Drawing.Color.Gray, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub

End Class
