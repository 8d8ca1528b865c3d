Partial Public Class MDIParent1

    ''' <summary>
    ''' Shows device addr of access point matrView in the main grid: the grid is bound to that
    ''' access point's INFONET table and the device is marked as shown
    ''' (Info_NET(matrView, addr).DataGridView), so Re_createHeaderCellText labels its row.
    ''' </summary>
    Private Sub AggiornaDataGRidView(ByVal addr As Integer)
        If dataGridView_Principale.DataSource IsNot dataTable_Info(matrView) Then
            dataGridView_Principale.DataSource = dataTable_Info(matrView)
        End If
        Info_NET(matrView, addr).DataGridView = True
    End Sub

End Class
