' Shows one live measurement either as numeric gauges or as a ZedGraph time chart, swapping
' between the two views inside SplitContainer2. On load the gauge labels are hidden, the chart is
' set up over a one-hour window ending now, and a 100 ms timer starts. Each tick copies the shared
' flag fg_ViewGraphs_monitor into which panel is visible. Callers push readings through
' NuovoRecord, which fills the gauges and alarm text. Resizing, moving, clicking and closing all
' call ReinizializzaTimeoutScreenSaver, and closing is refused unless chiudiChildForm is True.
Imports ZedGraph

Public Class FormMonitor
    ''' <summary>
    ''' ReDim'd to a single slot in SettingGraphicMonitor, holding the only chart curve.
    ''' </summary>
    Dim myCurve() As LineItem
    ''' <summary>
    ''' The From/To strings use the twelve-digit yyMMddHHmmss layout; the matching doubles are OLE
    ''' Automation dates used as the X-axis bounds.
    ''' </summary>
    Dim From_DateMySQL As String = ""
    Dim To_DateMySQL As String = ""
    Dim From_DateMySQL_double As Double = 0
    Dim To_DateMySQL_double As Double = 0

    Public addr_ED As String
    Public sn_ED As String
    Public ch_Meas_ED As String
    Public type_Meas_ED As String
    Private nistr As Integer
    Private Addr_Str_Dec As String

    ''' <summary>
    ''' Moving the form counts as activity just like resizing it.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        ReinizializzaTimeoutScreenSaver()
    End Sub

    Private Sub FormMonitor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReinizializzaTimeoutScreenSaver()
        ' The close is cancelled whenever chiudiChildForm is False, so the form closes only once
        ' that shared flag has been set.
        e.Cancel = Not chiudiChildForm
    End Sub

    ''' <summary>
    ''' Reads a yyMMddHHmmss string in two-digit chunks and returns its OLE Automation date. For
    ''' example, "250314093005" becomes 2025-03-14 09:30:05. A short string, non-digits or an
    ''' impossible date such as month 13 all return 0.
    ''' </summary>
    Private Function Converti_Data_Ora_YM(ByVal dataOra As String) As Double
        Dim d As Double = 0

        Try
            Dim Data1 As String = dataOra.Trim
            ' The "20" prefix limits the year to 2000 through 2099.
            Dim year As String = "20" & String.Format("{0:00}", CInt(Data1.Substring(0, 2)))
            Dim month As String = String.Format("{0:00}", CInt(Data1.Substring(2, 2)))
            Dim day As String = String.Format("{0:00}", CInt(Data1.Substring(4, 2)))
            Dim hour As String = String.Format("{0:00}", CInt(Data1.Substring(6, 2)))
            Dim minute As String = String.Format("{0:00}", CInt(Data1.Substring(8, 2)))
            Dim sec As String = String.Format("{0:00}", CInt(Data1.Substring(10, 2)))
            d = (New Date(CInt(year), CInt(month), CInt(day), CInt(hour), CInt(minute), CInt(sec))).ToOADate
        Catch ex As Exception
            d = 0
        End Try

        Return d
    End Function

    ''' <summary>
    ''' Because i is fixed at 3, the result is always one hour. The table maps indices 0 to 19 to
    ''' windows from five minutes up to 365 days, and any other index keeps the zero span.
    ''' </summary>
    Private Function CalcTimeScroll() As System.TimeSpan
        Dim i As Integer = 3

        Dim timeRange As New System.TimeSpan(0, 0, 0, 0)

        Select Case i
            Case 0
                timeRange = New System.TimeSpan(0, 0, 5, 0)
            Case 1
                timeRange = New System.TimeSpan(0, 0, 10, 0)
            Case 2
                timeRange = New System.TimeSpan(0, 0, 30, 0)
            Case 3
                timeRange = New System.TimeSpan(0, 1, 0, 0)
            Case 4
                timeRange = New System.TimeSpan(0, 2, 0, 0)
            Case 5
                timeRange = New System.TimeSpan(0, 4, 0, 0)
            Case 6
                timeRange = New System.TimeSpan(0, 6, 0, 0)
            Case 7
                timeRange = New System.TimeSpan(0, 9, 0, 0)
            Case 8
                timeRange = New System.TimeSpan(0, 12, 0, 0)
            Case 9
                timeRange = New System.TimeSpan(1, 0, 0, 0)
            Case 10
                timeRange = New System.TimeSpan(2, 0, 0, 0)
            Case 11
                timeRange = New System.TimeSpan(3, 0, 0, 0)
            Case 12
                timeRange = New System.TimeSpan(4, 0, 0, 0)
            Case 13
                timeRange = New System.TimeSpan(5, 0, 0, 0)
            Case 14
                timeRange = New System.TimeSpan(6, 0, 0, 0)
            Case 15
                timeRange = New System.TimeSpan(7, 0, 0, 0)
            Case 16
                timeRange = New System.TimeSpan(14, 0, 0, 0)
            Case 17
                timeRange = New System.TimeSpan(30, 0, 0, 0)
            Case 18
                timeRange = New System.TimeSpan(60, 0, 0, 0)
            Case 19
                timeRange = New System.TimeSpan(365, 0, 0, 0)
        End Select

        Return timeRange
    End Function

    ''' <summary>
    ''' Builds the chart with a date X axis spanning from now minus CalcTimeScroll to now, one
    ''' autoscaled Y axis, and one red line curve that starts with an empty point list.
    ''' </summary>
    Public Sub SettingGraphicMonitor()
        Try
            Dim myPane As GraphPane = zg1.GraphPane

            myPane.Title.Text = ""
            myPane.Title.IsVisible = False
            myPane.Legend.IsVisible = False
            myPane.IsFontsScaled = False
            myPane.XAxis.Scale.FontSpec.Size = 10
            myPane.XAxis.Title.Text = ""
            myPane.XAxis.Title.IsVisible = False
            Dim g As Graphics = CreateGraphics()
            g.Dispose()
            myPane.XAxis.Type = AxisType.Date
            ' The format puts the date on one line and the time on a second line, using the shared
            ' separators.
            myPane.XAxis.Scale.Format = "yyyy" & SeparatoreData & "MM" & SeparatoreData & "dd" & vbCrLf & "HH" & SeparatoreOre & "mm" & SeparatoreOre & "ss"
            myPane.XAxis.Scale.MajorUnit = DateUnit.Minute
            ' With 15-minute major steps, the one-hour window shows about four major gridlines.
            myPane.XAxis.Scale.MajorStep = 15
            myPane.XAxis.Scale.MinorStep = 1

            Dim data2 As Date = Now

            ' Substring(2) keeps the last two digits of the four-digit year, so 2025 becomes "25".
            ' The conversion then round-trips through Converti_Data_Ora_YM, which drops
            ' milliseconds.
            To_DateMySQL = String.Format("{0:0000}", data2.Year).Substring(2) & String.Format("{0:00}", data2.Month) & String.Format("{0:00}", data2.Day) & String.Format("{0:00}", data2.Hour) & String.Format("{0:00}", data2.Minute) & String.Format("{0:00}", data2.Second)
            To_DateMySQL_double = Converti_Data_Ora_YM(To_DateMySQL)

            Dim ts = CalcTimeScroll()
            ' With the one-hour span, 14:20:00 becomes 13:20:00, which becomes the left edge of
            ' the axis.
            data2 = data2 - ts

            From_DateMySQL = String.Format("{0:0000}", data2.Year).Substring(2) & String.Format("{0:00}", data2.Month) & String.Format("{0:00}", data2.Day) & String.Format("{0:00}", data2.Hour) & String.Format("{0:00}", data2.Minute) & String.Format("{0:00}", data2.Second)
            From_DateMySQL_double = Converti_Data_Ora_YM(From_DateMySQL)

            myPane.XAxis.Scale.Min = From_DateMySQL_double
            myPane.XAxis.Scale.Max = To_DateMySQL_double

            myPane.XAxis.MinorTic.Size = 1
            myPane.XAxis.MajorGrid.IsVisible = True
            myPane.XAxis.MinorGrid.IsVisible = False

            myPane.XAxis.Scale.IsPreventLabelOverlap = True
            myPane.XAxis.IsVisible = True

            ' Clearing the objects, curves and Y axes lets this method run again without stacking
            ' duplicates.
            myPane.GraphObjList.Clear()
            myPane.CurveList.Clear()
            If zg1.GraphPane.YAxisList.Count > 0 Then zg1.GraphPane.YAxisList.Clear()

            ReDim myCurve(0)
            Dim list1 As New DataSourcePointList()

            Dim yAxis1 As New YAxis()

            yAxis1.IsVisible = True

            yAxis1.Title.IsVisible = False
            yAxis1.Title.Text = ""
            yAxis1.Title.FontSpec.Size = 10
            yAxis1.Title.FontSpec.FontColor = Color.Black

            yAxis1.MajorGrid.IsVisible = True

            yAxis1.Scale.FontSpec.Size = 10
            yAxis1.Scale.MinAuto = True
            yAxis1.Scale.MaxAuto = True

            myPane.YAxisList.Add(yAxis1)

            '-------------------------------------------------------------------------------
            myCurve(0) = myPane.AddCurve("", list1, Color.Red, SymbolType.None)
            myCurve(0).Line.IsVisible = True
            ' Index 0 points at yAxis1, which is the only Y axis left after the clear above.
            myCurve(0).YAxisIndex = 0

            zg1.Font = New Font("Courier New", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            zg1.IsShowPointValues = True 'associa al point i valori
            zg1.AutoSize = True
            ' AxisChange recomputes the scales from the Min/Max and autoscale settings, so it must
            ' run before Refresh.
            zg1.AxisChange()
            zg1.Refresh()
            zg1.Visible = True

        Catch ex As Exception
            ' Any failure shows the full exception text and leaves the chart as far as it got.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A blank qualificatore shows the value with the given decimals, with negative decimals
    ''' clamped to 0. Otherwise the numeric indicator is hidden and the qualificatore text is shown
    ''' in Label_ERR instead.
    ''' </summary>
    Public Sub NuovoRecord(ByVal typemeas As String, ByVal usercode As String, ByVal valore As Double, ByVal decimali As Integer, ByVal errore As String, ByVal qualificatore As String)
        gaugeContainer2.Labels("Label_TypeMeas").Visible = True
        gaugeContainer2.Labels("Label_UserCode").Visible = True
        gaugeContainer2.Labels("Label_TypeMeas").Text = typemeas
        gaugeContainer2.Labels("Label_UserCode").Text = usercode

        ' valori
        If qualificatore = "" Then
            gaugeContainer1.NumericIndicators("Indicator4").Visible = True
            If decimali < 0 Then
                gaugeContainer1.NumericIndicators("Indicator4").Decimals = 0
            Else
                gaugeContainer1.NumericIndicators("Indicator4").Decimals = decimali
            End If
            gaugeContainer1.NumericIndicators("Indicator4").Value = valore
            gaugeContainer1.Labels("Label_ERR").Visible = False
        Else
            gaugeContainer1.NumericIndicators("Indicator4").Visible = False
            gaugeContainer1.Labels("Label_ERR").Visible = True
            gaugeContainer1.Labels("Label_ERR").Text = qualificatore
        End If

        'ALARM
        gaugeContainer1.Labels("Label_Overflow").Visible = True
        Select Case errore
            Case "1"
                gaugeContainer1.Labels("Label_Overflow").Text = "LOW ALARM"
            Case "2"
                gaugeContainer1.Labels("Label_Overflow").Text = "HIGH ALARM"
            Case Else
                gaugeContainer1.Labels("Label_Overflow").Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' The labels stay hidden until the first NuovoRecord call, and the data panel is shown first
    ''' until the timer reads the flag.
    ''' </summary>
    Private Sub FormMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReinizializzaTimeoutScreenSaver()
        gaugeContainer2.Labels("Label_TypeMeas").Visible = False
        gaugeContainer2.Labels("Label_UserCode").Visible = False
        gaugeContainer1.Labels("Label_Overflow").Visible = False
        gaugeContainer1.Labels("Label_ERR").Visible = False

        Panel_Data.Dock = DockStyle.Fill
        Panel_Graph.Dock = DockStyle.Fill

        SplitContainer2.Panel2Collapsed = True
        SplitContainer2.Panel1Collapsed = False

        SettingGraphicMonitor()

        Timer1.Interval = 100
        Timer1.Enabled = False
        ' Start enables the timer regardless of the False set just before it, so ticks begin every
        ' 100 ms.
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Exactly one of the two panels is visible after each tick, so a change to the flag made
    ''' elsewhere shows up within about 100 ms.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If fg_ViewGraphs_monitor Then
            SplitContainer2.Panel2Collapsed = False
            SplitContainer2.Panel1Collapsed = True
        Else
            SplitContainer2.Panel2Collapsed = True
            SplitContainer2.Panel1Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' A click on any of these controls counts as user activity.
    ''' </summary>
    Private Sub GaugeContainer1_MouseClick(sender As Object, e As MouseEventArgs) Handles gaugeContainer2.MouseClick, gaugeContainer1.MouseClick, zg1.MouseClick, SplitContainer2.MouseClick, SplitContainer1.MouseClick, _
        Panel_Graph.MouseClick, Panel_Data.MouseClick
        ReinizializzaTimeoutScreenSaver()
    End Sub
End Class
