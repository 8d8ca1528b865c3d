' Loads two comma-separated lists of packed ARGB integers from the ini directory, turns them into
' colour palettes and applies the second palette to the ZedGraph control zg1. TitleYaxis and
' MeastitleYaxis build Y-axis titles from the column header texts of the grids in
' DataGridView_ViewMySQL. SetZedGraph_XAxis_Scale maps a scale index onto the date step of the X
' axis. The colour arrays color, colorName and colorGraph are filled by Setup_ColoriGrafico and
' must be filled before other code reads them.
#Region "Imports"

Imports System.IO
Imports HD35AP_S.TcpServer
Imports MySql.Data.MySqlClient
Imports ZedGraph
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports Microsoft.ReportingServices.RdlExpressions
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Text
Imports System.Math

#End Region

Partial Public Class FormViewSQL
    Inherits Form

#Region "Variabili"



#End Region

#Region "Colori"
    ''' <summary>
    ''' Each entry is trimmed, parsed with Convert.ToInt32 and passed to Color.FromArgb as a packed
    ''' ARGB value. An empty entry, such as one left by a trailing comma, or a non-numeric entry
    ''' makes Convert.ToInt32 throw FormatException.
    ''' </summary>
    Private Sub Setup_ColoriGrafico()
        Dim t As String = System.IO.File.ReadAllText(Variabili.DirectoryIni & "ColorList.txt", System.Text.Encoding.ASCII)
        Dim RowColori() As String = t.Split(","c)
        ' The array holds one colour per comma-separated entry, so a file "a, b, c" gives indices
        ' 0 to 2.
        ReDim color(RowColori.Length - 1)
        For i As Integer = 0 To RowColori.Length - 1
            Dim Value As Integer = Convert.ToInt32(RowColori(i).Trim())
            color(i) = System.Drawing.Color.FromArgb(Value)
        Next i

        Dim Ch As Integer = 100   'Colori di sfondo NavigationBar
        Dim Counter As Integer = 0
        ' The loop fills indices 0 to Ch - 1, that is the first 100 entries of colorName.
        ReDim colorName(Ch)
        For i As Integer = 0 To Ch - 1
            ' Counter advances only in the fallback branch, so Variabili.ListColor is read from
            ' index 0. With 30 file colours, colorName(0..29) are the file colours and
            ' colorName(30..99) are ListColor(0..69).
            If i < color.Length Then
                colorName(i) = color(i)
            Else
                colorName(i) = Variabili.ListColor(Counter)
                Counter = Counter + 1
            End If
        Next

        ' Only the first two entries of this list are used here. Entry 0 colours the background
        ' and entry 1 colours the grids, tics, labels and border. A file with fewer than two
        ' entries makes the indexing below throw IndexOutOfRangeException.
        Dim t2 As String = System.IO.File.ReadAllText(Variabili.DirectoryIni & "ColorGraph.txt", System.Text.Encoding.ASCII)
        Dim RowGraphColor() As String = t2.Split(","c)
        ReDim colorGraph(RowGraphColor.Length - 1)
        For i As Integer = 0 To RowGraphColor.Length - 1
            Dim Value As Integer = Convert.ToInt32(RowGraphColor(i).Trim())
            colorGraph(i) = System.Drawing.Color.FromArgb(Value)
        Next i

        zg1.GraphPane.Fill.Color = colorGraph(0)
        ' The start and end colours are the same, so the 45-degree gradient draws as a solid fill.
        zg1.GraphPane.Chart.Fill = New ZedGraph.Fill(colorGraph(0), colorGraph(0), 45.0F)

        zg1.GraphPane.XAxis.MajorGrid.Color = colorGraph(1)
        zg1.GraphPane.XAxis.MinorGrid.Color = colorGraph(1)
        zg1.GraphPane.XAxis.MajorTic.Color = colorGraph(1)
        zg1.GraphPane.XAxis.MinorTic.Color = colorGraph(1)

        zg1.GraphPane.XAxis.Scale.FontSpec.FontColor = colorGraph(1)
        zg1.GraphPane.Chart.Border.Color = colorGraph(1)

        ' The guard makes sure at least one Y axis exists before the first Y axis and every axis
        ' in the list are coloured. AxisChange recalculates the axis scales and runs only when Y
        ' axes exist.
        If zg1.GraphPane.YAxisList.Count > 0 Then
            zg1.GraphPane.YAxis.MajorGrid.Color = colorGraph(1)
            zg1.GraphPane.YAxis.MinorGrid.Color = colorGraph(1)
            zg1.GraphPane.YAxis.MajorTic.Color = colorGraph(1)
            zg1.GraphPane.YAxis.MinorTic.Color = colorGraph(1)
            zg1.GraphPane.YAxis.Scale.FontSpec.FontColor = colorGraph(1)
            For i As Integer = 0 To zg1.GraphPane.YAxisList.Count - 1
                zg1.GraphPane.YAxisList(i).Color = colorGraph(1)
                zg1.GraphPane.YAxisList(i).MajorGrid.Color = colorGraph(1)
                zg1.GraphPane.YAxisList(i).MinorGrid.Color = colorGraph(1)
                zg1.GraphPane.YAxisList(i).MajorTic.Color = colorGraph(1)
                zg1.GraphPane.YAxisList(i).MinorTic.Color = colorGraph(1)
                zg1.GraphPane.YAxisList(i).Scale.FontSpec.FontColor = colorGraph(1)
            Next

            zg1.GraphPane.AxisChange()
        End If

        ' Invalidate, Update and Refresh together make the control repaint now with the new
        ' colours.
        zg1.Invalidate()
        zg1.Update()
        zg1.Refresh()

    End Sub
#End Region

#Region "Method"
    ''' <summary>
    ''' Reads the HeaderText of the column named _text from the grid at index and puts device_name
    ''' straight in front of it with no separator. For example, "Dev1" and "Temp" give "Dev1Temp".
    ''' </summary>
    Private Function TitleYaxis(_text As String, index As Integer, device_name As String) As String
        Dim ret As String = ""
        Dim D As DataGridView = DataGridView_ViewMySQL(index)
        ret = D.Columns(_text).HeaderText
        ' Setting D to Nothing clears only the local reference and leaves the grid unchanged.
        D = Nothing
        Return device_name & ret
    End Function

    ''' <summary>
    ''' Only the names "MEAS_1" to "MEAS_12" give a header text. Any other _text returns an empty
    ''' string. Unlike TitleYaxis, this function does not use device_name.
    ''' </summary>
    Private Function MeastitleYaxis(_text As String, index As Integer, device_name As String) As String
        Dim ret As String = ""
        Dim D As DataGridView = DataGridView_ViewMySQL(index)

        Select Case _text
            Case "MEAS_1"
                ret = D.Columns("MEAS_1").HeaderText

            Case "MEAS_2"
                ret = D.Columns("MEAS_2").HeaderText

            Case "MEAS_3"
                ret = D.Columns("MEAS_3").HeaderText

            Case "MEAS_4"
                ret = D.Columns("MEAS_4").HeaderText

            Case "MEAS_5"
                ret = D.Columns("MEAS_5").HeaderText

            Case "MEAS_6"
                ret = D.Columns("MEAS_6").HeaderText

            Case "MEAS_7"
                ret = D.Columns("MEAS_7").HeaderText


            Case "MEAS_8"
                ret = D.Columns("MEAS_8").HeaderText

            Case "MEAS_9"
                ret = D.Columns("MEAS_9").HeaderText

            Case "MEAS_10"
                ret = D.Columns("MEAS_10").HeaderText
            Case "MEAS_11"
                ret = D.Columns("MEAS_11").HeaderText
            Case "MEAS_12"
                ret = D.Columns("MEAS_12").HeaderText
        End Select
        D = Nothing
        Return ret
    End Function

    ''' <summary>
    ''' Only indices 0 to 19 are handled, and any other value leaves the scale unchanged. MinorUnit
    ''' is not set here, so the minor step of 1 counts in whatever minor unit the scale already has.
    ''' </summary>
    Private Sub SetZedGraph_XAxis_Scale(scale As Integer)
        With zg1.GraphPane.XAxis.Scale
            Select Case scale
                ' Scale 0 uses a 2-minute major step.
                Case 0 ' 2 minuti
                    .MajorUnit = DateUnit.Minute
                    .MajorStep = 2 'Minute
                    .MinorStep = 1 ' Second  
                Case 1 ' 5 minuti
                    .MajorUnit = DateUnit.Minute
                    .MajorStep = 5 'Minute
                    .MinorStep = 1 ' Second  
                Case 2 ' 30 minuti
                    .MajorUnit = DateUnit.Minute
                    .MajorStep = 30 'Minute
                    .MinorStep = 1 ' Second    
                ' From index 3 the major unit is hours, so index 5 puts a major tick every 4
                ' hours.
                Case 3 ' 1 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 1 'Hours
                    .MinorStep = 1 ' Minute
                Case 4 ' 2 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 2 'Hours
                    .MinorStep = 1 ' Minute
                Case 5 ' 4 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 4 'Hours
                    .MinorStep = 1 ' Minute
                Case 6 ' 6 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 6 'Hours
                    .MinorStep = 1 ' Minute
                Case 7 ' 9 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 9 'Hours
                    .MinorStep = 1 ' Minute
                Case 8 ' 12 ore
                    .MajorUnit = DateUnit.Hour
                    .MajorStep = 12 'Hours
                    .MinorStep = 1 ' Minute
                ' From index 9 the major unit is days. A 24-hour span is written as one day.
                Case 9 ' 24 ore
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 1 'Days
                    .MinorStep = 1 ' Hour 
                Case 10 ' 2 giorni
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 2 'Days
                    .MinorStep = 1 ' Hour
                Case 11 ' 3 giorni
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 3 'Days
                    .MinorStep = 1 ' Hour
                Case 12 ' 4 giorni
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 4 'Days
                    .MinorStep = 1 ' Hour   
                Case 13 ' 5 giorni
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 5 'Days
                    .MinorStep = 1 ' Hour   
                Case 14 ' 6 giorni
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 6 'Days
                    .MinorStep = 1 ' Hour    
                ' Weeks are written in days, 7 for index 15 and 14 for index 16.
                Case 15 ' 1 settimana 
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 7 'Days
                    .MinorStep = 1 ' Hour    
                Case 16 ' 2 settimane 
                    .MajorUnit = DateUnit.Day
                    .MajorStep = 14 'Days
                    .MinorStep = 1
                ' Indices 17 and 18 step by 1 and 2 months. Index 19 steps by one year.
                Case 17 ' 1 mese 
                    .MajorUnit = DateUnit.Month
                    .MajorStep = 1 'Months
                    .MinorStep = 1
                Case 18 ' 2 mese 
                    .MajorUnit = DateUnit.Month
                    .MajorStep = 2 'Months
                    .MinorStep = 1
                Case 19 ' 1 anno
                    .MajorUnit = DateUnit.Year
                    .MajorStep = 1 'Years
                    .MinorStep = 1
            End Select
        End With
    End Sub
#End Region

End Class
