' Builds the time-series chart panes of the single-measure view and switches that view to one of
' six monitor tiles. SettingGraphic(type) resets pane zg_M1_x, zg_M2_x or zg_M3_x for type 0, 1 or
' 2. Each reset gives the pane a date X axis from now minus CalcTimeScroll() to now, one
' auto-scaled Y axis, and one empty red curve kept at index 0 of myCurve_M1, myCurve_M2 or
' myCurve_M3. Each tile handler copies its tile's labels, gauge state and colours into the shared
' _x controls and stores the tile index in Variabili.fg_ViewVar(0). It then swaps the visible
' panels and calls Aggiorno_panel_data_monitor(0).
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.IO.Ports
Imports System.Globalization.CultureInfo
Imports System.Web.HttpUtility
Imports ZedGraph.ZedGraphControl
Imports System.Drawing.Printing
Imports ZedGraph
Imports Microsoft.Reporting.WinForms
Imports HD35AP_S.Modulo_Import
Imports System.Data.OleDb
Imports System.Math

Partial Public Class MDIParent1
    Inherits System.Windows.Forms.Form

#Region "Variabili Globali viste MainForm"


#End Region

#Region "Grafica"

    ''' <summary>
    ''' Each call rebuilds one pane from scratch, so the method can be called again on a pane
    ''' already set up. Type 0, 1 and 2 select zg_M1_x, zg_M2_x and zg_M3_x; any other value falls
    ''' through the Select Case without touching a chart. The three cases differ only in the
    ''' control, the curve array and the name of the local Y axis they use.
    ''' </summary>
    Public Sub SettingGraphic(ByVal type As Integer)

        Select Case type
            Case 0
                ' Any exception stops the rest of the case and is shown with its full text in a
                ' message box. Steps that already ran stay applied, so a failure after
                ' CurveList.Clear leaves the pane without curves until a later call succeeds.
                Try
                    Dim b As GraphPane = Me.zg_M1_x.GraphPane
                    ' Set the Titles
                    b.Title.Text = ""
                    ' With the title and legend hidden, the curve's empty label never appears.
                    b.Title.IsVisible = False
                    b.Legend.IsVisible = False
                    ' With font scaling off, ZedGraph keeps the 10-point sizes set below fixed
                    ' instead of resizing them with the pane.
                    b.IsFontsScaled = False

                    b.XAxis.Scale.FontSpec.Size = 10
                    b.XAxis.Title.Text = ""
                    b.XAxis.Title.IsVisible = False

                    Dim g As Graphics = Me.CreateGraphics()
                    g.Dispose()

                    ' A Date axis reads Scale.Min, Scale.Max and the curve's X values as date
                    ' doubles, which is why both window limits below are converted to doubles
                    ' before use.
                    b.XAxis.Type = AxisType.Date
                    ' The tick label shows year, month and day, then a line break (Chr(13) &
                    ' Chr(10)), then hour, minute and second, so every label spans two lines. The
                    ' date and time separators are taken from Variabili.SeparatoreData and
                    ' Variabili.SeparatoreOre.
                    b.XAxis.Scale.Format = "yyyy" & Variabili.SeparatoreData & "MM" & Variabili.SeparatoreData & "dd" & Chr(13) & Chr(10) & "HH" & Variabili.SeparatoreOre & "mm" & Variabili.SeparatoreOre & "ss"
                    ' Major ticks and grid lines fall every 15 minutes, with a minor step of 1.
                    ' IsPreventLabelOverlap, set further down, lets ZedGraph drop labels that
                    ' would collide when the window is wide.
                    b.XAxis.Scale.MajorUnit = DateUnit.Minute
                    b.XAxis.Scale.MajorStep = 15
                    b.XAxis.Scale.MinorStep = 1
                    ' The end of the window is the local clock reading taken at the moment of this
                    ' call.
                    Dim data As DateTime = DateAndTime.Now

                    ' Builds a 12-character yyMMddHHmmss string. The year is padded to four digits
                    ' and Substring(2) keeps its last two; every other part is zero-padded to two,
                    ' so month 3 becomes 03 and second 7 becomes 07. To_DateMySQL and the other
                    ' range fields belong to MDIParent1 as a whole, and each call overwrites them.
                    To_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                 & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    ' Converti_Data_Ora_YM turns the string into the double that later becomes the
                    ' axis maximum, while the string form stays in To_DateMySQL.
                    To_DateMySQL_double = Converti_Data_Ora_YM(To_DateMySQL)
                    ' CalcTimeScroll() must yield a TimeSpan, since it is subtracted from a
                    ' DateTime and the result stored back in one. For example, a 60-minute span
                    ' gives four major intervals of 15 minutes across the axis.
                    data = data - CalcTimeScroll()

                    ' The start is formatted exactly like the end, so both limits go through the
                    ' same conversion and stay comparable on the same axis.
                    From_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                     & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    From_DateMySQL_double = Converti_Data_Ora_YM(From_DateMySQL)

                    ' Setting Min and Max directly turns off X auto-ranging. The axis therefore
                    ' keeps this window even when the curve holds points outside it.
                    b.XAxis.Scale.Min = From_DateMySQL_double ' start date
                    b.XAxis.Scale.Max = To_DateMySQL_double   ' end date
                    b.XAxis.MinorTic.Size = 1
                    b.XAxis.MajorGrid.IsVisible = True
                    b.XAxis.MinorGrid.IsVisible = False
                    b.XAxis.Scale.IsPreventLabelOverlap = True
                    '***********************************************    
                    'assi
                    b.XAxis.IsVisible = True
                    ' Removes text or shape objects left from an earlier call. Together with the
                    ' curve and Y-axis clears below, this makes each call start from an empty
                    ' pane.
                    b.GraphObjList.Clear()

                    'se ci sono altre curve eliminiamole
                    b.CurveList.Clear()

                    'se gia' inizializzata togliamo per rifare
                    If Me.zg_M1_x.GraphPane.YAxisList.Count > 0 Then
                        ' Every Y axis is removed, the pane's default one included, so the single
                        ' axis added below ends up at index 0.
                        Me.zg_M1_x.GraphPane.YAxisList.Clear()
                    End If

                    'curva media 1
                    ReDim Me.myCurve_M1(0)

                    'media 1
                    Dim list2 As New DataSourcePointList()
                    ' Only one Y axis is added. Its Min and Max are automatic, so each AxisChange
                    ' fits it to whatever data the curve holds at that time.
                    Dim myYAxis As New YAxis()
                    myYAxis.IsVisible = True
                    myYAxis.Title.IsVisible = False
                    myYAxis.Title.Text = ""
                    myYAxis.Title.FontSpec.Size = 10
                    myYAxis.Title.FontSpec.FontColor = Color.Black
                    myYAxis.MajorGrid.IsVisible = True
                    myYAxis.Scale.FontSpec.Size = 10
                    myYAxis.Scale.MinAuto = True
                    myYAxis.Scale.MaxAuto = True
                    b.YAxisList.Add(myYAxis)
                    ' AddCurve attaches an empty DataSourcePointList, so the curve draws nothing
                    ' until points are supplied. The returned LineItem goes into the array slot
                    ' that ReDim has just recreated, so a curve from an earlier call is no longer
                    ' reachable through myCurve_M1.
                    Me.myCurve_M1(0) = b.AddCurve("", list2, Color.Red, SymbolType.None)
                    Me.myCurve_M1(0).Line.IsVisible = True
                    ' Index 0 ties the curve to the axis added above, which is the only entry in
                    ' YAxisList.
                    Me.myCurve_M1(0).YAxisIndex = 0

                    Me.zg_M1_x.Font = New Font("Courier New", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    ' Point values appear as tooltips when the mouse hovers over the curve.
                    Me.zg_M1_x.IsShowPointValues = True
                    Me.zg_M1_x.AutoSize = True

                    ' AxisChange has to run after the axes and curve are in place, so the scales
                    ' are recomputed from them, and before Refresh, so the repaint uses the new
                    ' scales.
                    Me.zg_M1_x.AxisChange()
                    Me.zg_M1_x.Refresh()
                    Me.zg_M1_x.Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)

                End Try

            ' Runs the same sequence as case 0 on zg_M2_x. The shared To_DateMySQL and
            ' From_DateMySQL fields and their doubles are overwritten again, so after any case
            ' they describe the window of the last pane set up.
            Case 1
                Try
                    Dim b As GraphPane = Me.zg_M2_x.GraphPane
                    ' Set the Titles
                    b.Title.Text = ""
                    b.Title.IsVisible = False
                    b.Legend.IsVisible = False
                    b.IsFontsScaled = False

                    b.XAxis.Scale.FontSpec.Size = 10
                    b.XAxis.Title.Text = ""
                    b.XAxis.Title.IsVisible = False

                    Dim g As Graphics = Me.CreateGraphics()
                    g.Dispose()

                    b.XAxis.Type = AxisType.Date
                    b.XAxis.Scale.Format = "yyyy" & Variabili.SeparatoreData & "MM" & Variabili.SeparatoreData & "dd" & Chr(13) & Chr(10) & "HH" & Variabili.SeparatoreOre & "mm" & Variabili.SeparatoreOre & "ss"
                    b.XAxis.Scale.MajorUnit = DateUnit.Minute
                    b.XAxis.Scale.MajorStep = 15
                    b.XAxis.Scale.MinorStep = 1
                    Dim data As DateTime = DateAndTime.Now

                    To_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                 & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    To_DateMySQL_double = Converti_Data_Ora_YM(To_DateMySQL)
                    ' The start is recomputed from this case's own clock reading. Panes set up by
                    ' separate calls can therefore end at slightly different moments.
                    data = data - CalcTimeScroll()

                    From_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                     & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    From_DateMySQL_double = Converti_Data_Ora_YM(From_DateMySQL)

                    b.XAxis.Scale.Min = From_DateMySQL_double ' start date
                    b.XAxis.Scale.Max = To_DateMySQL_double   ' end date
                    b.XAxis.MinorTic.Size = 1
                    b.XAxis.MajorGrid.IsVisible = True
                    b.XAxis.MinorGrid.IsVisible = False
                    b.XAxis.Scale.IsPreventLabelOverlap = True
                    '***********************************************    
                    'assi
                    b.XAxis.IsVisible = True
                    b.GraphObjList.Clear()
                    'se ci sono altre curve eliminiamole
                    b.CurveList.Clear()

                    'se gia' inizializzata togliamo per rifare
                    If Me.zg_M2_x.GraphPane.YAxisList.Count > 0 Then
                        Me.zg_M2_x.GraphPane.YAxisList.Clear()
                    End If

                    'curva media 2
                    ReDim Me.myCurve_M2(0)

                    'media 2
                    Dim list2 As New DataSourcePointList()
                    Dim myYAxis2 As New YAxis()
                    myYAxis2.IsVisible = True
                    myYAxis2.Title.IsVisible = False
                    myYAxis2.Title.Text = ""
                    myYAxis2.Title.FontSpec.Size = 10
                    myYAxis2.Title.FontSpec.FontColor = Color.Black
                    myYAxis2.MajorGrid.IsVisible = True
                    myYAxis2.Scale.FontSpec.Size = 10
                    myYAxis2.Scale.MinAuto = True
                    myYAxis2.Scale.MaxAuto = True
                    b.YAxisList.Add(myYAxis2)
                    ' The curve is stored in myCurve_M2(0); this case never touches myCurve_M1 or
                    ' myCurve_M3.
                    Me.myCurve_M2(0) = b.AddCurve("", list2, Color.Red, SymbolType.None)
                    Me.myCurve_M2(0).Line.IsVisible = True
                    Me.myCurve_M2(0).YAxisIndex = 0

                    Me.zg_M2_x.Font = New Font("Courier New", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    Me.zg_M2_x.IsShowPointValues = True
                    Me.zg_M2_x.AutoSize = True

                    Me.zg_M2_x.AxisChange()
                    Me.zg_M2_x.Refresh()
                    Me.zg_M2_x.Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)

                End Try

            ' Third and last case, for zg_M3_x and myCurve_M3; its steps match case 0 one for one.
            Case 2
                Try

                    Dim b As GraphPane = Me.zg_M3_x.GraphPane
                    ' Set the Titles
                    b.Title.Text = ""
                    b.Title.IsVisible = False
                    b.Legend.IsVisible = False
                    b.IsFontsScaled = False

                    b.XAxis.Scale.FontSpec.Size = 10
                    b.XAxis.Title.Text = ""
                    b.XAxis.Title.IsVisible = False

                    Dim g As Graphics = Me.CreateGraphics()
                    g.Dispose()

                    b.XAxis.Type = AxisType.Date
                    b.XAxis.Scale.Format = "yyyy" & Variabili.SeparatoreData & "MM" & Variabili.SeparatoreData & "dd" & Chr(13) & Chr(10) & "HH" & Variabili.SeparatoreOre & "mm" & Variabili.SeparatoreOre & "ss"
                    b.XAxis.Scale.MajorUnit = DateUnit.Minute
                    b.XAxis.Scale.MajorStep = 15
                    b.XAxis.Scale.MinorStep = 1
                    Dim data As DateTime = DateAndTime.Now

                    To_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                 & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    To_DateMySQL_double = Converti_Data_Ora_YM(To_DateMySQL)
                    data = data - CalcTimeScroll()

                    From_DateMySQL = String.Format("{0:0000}", data.Year).Substring(2) & String.Format("{0:00}", data.Month) & String.Format("{0:00}", data.Day) _
                                     & String.Format("{0:00}", data.Hour) & String.Format("{0:00}", data.Minute) & String.Format("{0:00}", data.Second)

                    From_DateMySQL_double = Converti_Data_Ora_YM(From_DateMySQL)

                    b.XAxis.Scale.Min = From_DateMySQL_double ' start date
                    b.XAxis.Scale.Max = To_DateMySQL_double   ' end date
                    b.XAxis.MinorTic.Size = 1
                    b.XAxis.MajorGrid.IsVisible = True
                    b.XAxis.MinorGrid.IsVisible = False
                    b.XAxis.Scale.IsPreventLabelOverlap = True
                    '***********************************************    
                    'assi
                    b.XAxis.IsVisible = True
                    b.GraphObjList.Clear()

                    'se ci sono altre curve eliminiamole
                    b.CurveList.Clear()

                    'se gia' inizializzata togliamo per rifare
                    If Me.zg_M3_x.GraphPane.YAxisList.Count > 0 Then
                        Me.zg_M3_x.GraphPane.YAxisList.Clear()
                    End If

                    'curva media 3
                    ReDim Me.myCurve_M3(0)

                    'media 3
                    Dim list2 As New DataSourcePointList()
                    Dim myYAxis3 As New YAxis()
                    myYAxis3.IsVisible = True
                    myYAxis3.Title.IsVisible = False
                    myYAxis3.Title.Text = ""
                    myYAxis3.Title.FontSpec.Size = 10
                    myYAxis3.Title.FontSpec.FontColor = Color.Black
                    myYAxis3.MajorGrid.IsVisible = True
                    myYAxis3.Scale.FontSpec.Size = 10
                    myYAxis3.Scale.MinAuto = True
                    myYAxis3.Scale.MaxAuto = True
                    b.YAxisList.Add(myYAxis3)
                    ' The curve is red with no symbols, as on the other two panes, so the line
                    ' alone shows the series.
                    Me.myCurve_M3(0) = b.AddCurve("", list2, Color.Red, SymbolType.None)
                    Me.myCurve_M3(0).Line.IsVisible = True
                    Me.myCurve_M3(0).YAxisIndex = 0

                    Me.zg_M3_x.Font = New Font("Courier New", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                    Me.zg_M3_x.IsShowPointValues = True
                    Me.zg_M3_x.AutoSize = True

                    Me.zg_M3_x.AxisChange()
                    Me.zg_M3_x.Refresh()
                    Me.zg_M3_x.Visible = True
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)

                End Try

        End Select

    End Sub

#End Region

#Region "Gestione Monitor"

    ''' <summary>
    ''' Opens the single-measure view for tile 1. It runs when the user clicks Button4 or
    ''' double-clicks Lb_M1, Lb_L1, Lb_H1 or TableLayoutPanel1. The five handlers below repeat the
    ''' same steps for tiles 2 to 6, differing only in their source controls and the index written
    ''' to fg_ViewVar(0).
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M1.DoubleClick, Lb_L1.DoubleClick, Lb_H1.DoubleClick, TableLayoutPanel1.DoubleClick, Button4.Click
        ' Called before any view state changes, on every one of the entry events.
        ReinizializzaTimeoutScreenSaver()
        ' Clearing both flags leaves the single-measure mode as the one selected. fg_ViewVar(0)
        ' records which tile was chosen, and 0 stands for this one.
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        Variabili.fg_ViewVar(0) = 0
        ' The _x controls are shared by all six tiles, so the text copied by the previous
        ' selection is overwritten here.
        Me.Lb_L1_x.Text = Me.Lb_L1.Text
        Me.Lb_H1_x.Text = Me.Lb_H1.Text
        Me.Lb_M1_x.Text = Me.Lb_M1.Text

        ' Copies visibility, decimals, text and value of the indicator named Indicator6 and the
        ' label named Label1. The same names are used in the source tile's gauge and in
        ' GaugeContainer_M1_x.
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M1.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M1.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M1.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M1.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M1.NumericIndicators("Indicator6").Value

        ' Copies the background and gradient end colours, so the enlarged gauge shows the same
        ' colour state as the tile.
        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M1.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M1.BackFrame.BackGradientEndColor
        ' Only the L and H labels take the tile's colours; Lb_M1_x receives text alone.
        Me.Lb_L1_x.BackColor = Me.Lb_L1.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H1.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L1.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H1.ForeColor

        ' Hides the grid of tiles and shows the one-measure panel. fg_panel_data_monitor is set to
        ' 1 before the refresh call, so Aggiorno_panel_data_monitor runs with the new mode already
        ' in place.
        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        ' All six handlers pass 0 here. The choice of tile reaches it only through fg_ViewVar(0)
        ' and the controls copied above.
        Aggiorno_panel_data_monitor(0)
    End Sub

    ''' <summary>
    ''' Tile 2 runs the same steps as the tile 1 handler, with Lb_M2, Lb_L2, Lb_H2 and
    ''' GaugeContainer_M2 as sources.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M2.DoubleClick, Lb_L2.DoubleClick, Lb_H2.DoubleClick, TableLayoutPanel8.DoubleClick, Button9.Click
        ReinizializzaTimeoutScreenSaver()
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        ' Indices start at 0, so tile 2 is stored as 1.
        Variabili.fg_ViewVar(0) = 1
        Me.Lb_L1_x.Text = Me.Lb_L2.Text
        Me.Lb_H1_x.Text = Me.Lb_H2.Text
        Me.Lb_M1_x.Text = Me.Lb_M2.Text

        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M2.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M2.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M2.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M2.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M2.NumericIndicators("Indicator6").Value

        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M2.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M2.BackFrame.BackGradientEndColor
        Me.Lb_L1_x.BackColor = Me.Lb_L2.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H2.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L2.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H2.ForeColor

        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub

    ''' <summary>
    ''' Tile 3 copies from Lb_M3, Lb_L3, Lb_H3 and GaugeContainer_M3 and stores index 2.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M3.DoubleClick, Lb_L3.DoubleClick, Lb_H3.DoubleClick, TableLayoutPanel5.DoubleClick, Button10.Click
        ReinizializzaTimeoutScreenSaver()
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        Variabili.fg_ViewVar(0) = 2
        Me.Lb_L1_x.Text = Me.Lb_L3.Text
        Me.Lb_H1_x.Text = Me.Lb_H3.Text
        Me.Lb_M1_x.Text = Me.Lb_M3.Text

        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M3.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M3.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M3.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M3.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M3.NumericIndicators("Indicator6").Value


        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M3.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M3.BackFrame.BackGradientEndColor
        Me.Lb_L1_x.BackColor = Me.Lb_L3.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H3.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L3.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H3.ForeColor

        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub

    ''' <summary>
    ''' Tile 4 is wired to Button11 and to double-clicks on Lb_M4, Lb_L4, Lb_H4 and
    ''' TableLayoutPanel9; it stores index 3.
    ''' </summary>
    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M4.DoubleClick, Lb_L4.DoubleClick, Lb_H4.DoubleClick, TableLayoutPanel9.DoubleClick, Button11.Click
        ReinizializzaTimeoutScreenSaver()
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        Variabili.fg_ViewVar(0) = 3
        Me.Lb_L1_x.Text = Me.Lb_L4.Text
        Me.Lb_H1_x.Text = Me.Lb_H4.Text
        Me.Lb_M1_x.Text = Me.Lb_M4.Text

        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M4.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M4.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M4.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M4.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M4.NumericIndicators("Indicator6").Value

        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M4.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M4.BackFrame.BackGradientEndColor
        Me.Lb_L1_x.BackColor = Me.Lb_L4.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H4.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L4.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H4.ForeColor

        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub

    ''' <summary>
    ''' Tile 5 copies from Lb_M5, Lb_L5, Lb_H5 and GaugeContainer_M5 and stores index 4.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M5.DoubleClick, Lb_L5.DoubleClick, Lb_H5.DoubleClick, TableLayoutPanel6.DoubleClick, Button12.Click
        ReinizializzaTimeoutScreenSaver()
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        Variabili.fg_ViewVar(0) = 4

        Me.Lb_L1_x.Text = Me.Lb_L5.Text
        Me.Lb_H1_x.Text = Me.Lb_H5.Text
        Me.Lb_M1_x.Text = Me.Lb_M5.Text

        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M5.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M5.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M5.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M5.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M5.NumericIndicators("Indicator6").Value

        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M5.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M5.BackFrame.BackGradientEndColor
        Me.Lb_L1_x.BackColor = Me.Lb_L5.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H5.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L5.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H5.ForeColor

        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        Aggiorno_panel_data_monitor(0)
    End Sub

    ''' <summary>
    ''' Tile 6 is the last one and stores index 5, so across the six handlers fg_ViewVar(0) takes
    ''' values 0 to 5.
    ''' </summary>
    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lb_M6.DoubleClick, Lb_L6.DoubleClick, Lb_H6.DoubleClick, TableLayoutPanel10.DoubleClick, Button13.Click
        ReinizializzaTimeoutScreenSaver()
        Variabili.fg_panel_meteo = False
        Variabili.fg_view_ALL_measure = False
        Variabili.fg_ViewVar(0) = 5
        Me.Lb_L1_x.Text = Me.Lb_L6.Text
        Me.Lb_H1_x.Text = Me.Lb_H6.Text
        Me.Lb_M1_x.Text = Me.Lb_M6.Text

        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Visible = Me.GaugeContainer_M6.NumericIndicators("Indicator6").Visible
        Me.GaugeContainer_M1_x.Labels("Label1").Visible = Me.GaugeContainer_M6.Labels("Label1").Visible
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Decimals = Me.GaugeContainer_M6.NumericIndicators("Indicator6").Decimals
        Me.GaugeContainer_M1_x.Labels("Label1").Text = Me.GaugeContainer_M6.Labels("Label1").Text
        Me.GaugeContainer_M1_x.NumericIndicators("Indicator6").Value = Me.GaugeContainer_M6.NumericIndicators("Indicator6").Value

        Me.GaugeContainer_M1_x.BackFrame.BackColor = Me.GaugeContainer_M6.BackFrame.BackColor
        Me.GaugeContainer_M1_x.BackFrame.BackGradientEndColor = Me.GaugeContainer_M6.BackFrame.BackGradientEndColor
        Me.Lb_L1_x.BackColor = Me.Lb_L6.BackColor
        Me.Lb_H1_x.BackColor = Me.Lb_H6.BackColor
        Me.Lb_L1_x.ForeColor = Me.Lb_L6.ForeColor
        Me.Lb_H1_x.ForeColor = Me.Lb_H6.ForeColor

        Me.Panel_Monitor_TabPage1.Visible = False
        Me.Panel_OneMeasure_TabPage1.Visible = True
        Variabili.fg_panel_data_monitor = 1
        ' As in every handler, the refresh runs last, after the flags, the copied controls and the
        ' panel swap are all set.
        Aggiorno_panel_data_monitor(0)
    End Sub

#End Region

End Class
