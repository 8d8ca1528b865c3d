Imports ZedGraph

Partial Public Class FormViewSQL

    ''' <summary>
    ''' Draws the measures of ds.Tables(0) against its date_time column on zg1, one curve per row
    ''' of dataGridView_SelectColor that is ticked (cell 4) and whose measure column (cell 2) the
    ''' data holds. Each curve has its own Y axis, titled with the measure text (cell 3), scaled
    ''' from cell 5 to cell 6 and drawn in the row's colour; axis and curve share the row index as
    ''' Tag, which the PDF export uses to find the curves of each axis. After a reading
    ''' (fg_newNodeSelect) the window shows the period read; a redraw keeps the window shown. The
    ''' printed chart (fg_stampa) is drawn the same way.
    ''' </summary>
    Private Sub Chart_new_SQL(ByVal ds As DataSet, ByVal nodeselect As TreeNode, ByVal fg_stampa As Boolean)
        Dim pane As GraphPane = zg1.GraphPane
        pane.CurveList.Clear()
        pane.YAxisList.Clear()
        pane.Title.Text = nodeselect.Text
        pane.XAxis.Type = AxisType.Date
        pane.XAxis.Title.Text = "date_time"
        If fg_newNodeSelect Then pane.XAxis.Scale.Min = From_DateMySQL_double : pane.XAxis.Scale.Max = To_DateMySQL_double
        Dim dati As DataTable = ds.Tables(0)
        Dim curve As New List(Of LineItem)
        For i As Integer = 0 To dataGridView_SelectColor.Rows.Count - 1
            Dim riga As DataGridViewRow = dataGridView_SelectColor.Rows(i)
            Dim misura As String = Convert.ToString(riga.Cells(2).Value)
            If Not Convert.ToBoolean(riga.Cells(4).Value) OrElse misura = "" OrElse Not dati.Columns.Contains(misura) Then Continue For
            Dim punti As New PointPairList
            For Each r As DataRow In dati.Rows
                If IsDBNull(r("date_time")) OrElse IsDBNull(r(misura)) Then Continue For
                punti.Add(New XDate(Convert.ToDateTime(r("date_time"))), Convert.ToDouble(r(misura)))
            Next
            Dim colore As Drawing.Color = If(colorName IsNot Nothing AndAlso i < colorName.Length, colorName(i), Drawing.Color.Blue)
            Dim asse As New YAxis(Convert.ToString(riga.Cells(3).Value)) With {.Tag = i, .Color = colore}
            asse.Scale.Min = Convert.ToDouble(riga.Cells(5).Value)
            asse.Scale.Max = Convert.ToDouble(riga.Cells(6).Value)
            pane.YAxisList.Add(asse)
            Dim linea As LineItem = pane.AddCurve(Convert.ToString(riga.Cells(3).Value), punti, colore, SymbolType.None)
            linea.YAxisIndex = pane.YAxisList.Count - 1
            linea.Tag = i
            curve.Add(linea)
        Next
        If pane.YAxisList.Count = 0 Then pane.YAxisList.Add(New YAxis())
        myCurve = curve.ToArray
        zg1.AxisChange()
        zg1.Invalidate()
    End Sub

End Class
