Imports MySql.Data.MySqlClient

''' <summary>
''' The alarm list (toolbar Strip_Alarm): the rows of hd35ap_s.alarm_list, newest first, kept in
''' dtAlarmTable. Verifica (or a double click) copies the selected row, column by column, into
''' CurrentAlarm_Val (field_00 = date_time ... field_22) and CurrentAlarm_Text (the column names)
''' and opens FormEditAlarm, which verifies or archives it; the list is then read again.
''' Templates (Form_Alarm_Template) are for IxteNix only.
''' </summary>
Public Class FormVisualizza_Alarm_List

    Private Sub FormVisualizza_Alarm_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = StringaTesto(1943)
        Button_Aggiorna.Text = StringaTesto(1543)
        Button_Verifica.Text = StringaTesto(4178)
        Button_Template.Text = StringaTesto(5637)
        Button_Template.Visible = fg_CFR21_IxteNix
        Button_Exit.Text = StringaTesto(1007)
        ' The grid is filled before the status label because AggiornaLabelStatus reads
        ' dtAlarmTable.Rows.Count, and dtAlarmTable is only created inside InitDataGridsAlarmList.
        InitDataGridsAlarmList()
        AggiornaLabelStatus("")
    End Sub

    Public Sub InitDataGridsAlarmList()
        ' A new table is built on each call, so an unconnected state or a swallowed MySqlException
        ' shows an empty list with count 0 instead of the earlier rows.
        dtAlarmTable = New DataTable
        If fg_MySQL_Connect Then
            Try
                Using da As New MySqlDataAdapter("select * from hd35ap_s.alarm_list order by date_time desc;", MySQL_Connection)
                    da.Fill(dtAlarmTable)
                End Using
            Catch ex As MySqlException
            End Try
        End If
        DataGridView1.DataSource = dtAlarmTable
    End Sub

    Public Sub AggiornaLabelStatus(stato As String)
        ' Example: 12 alarm rows and an empty stato give the caption, then ": 12", then two
        ' spaces.
        Label_Status.Text = StringaTesto(1943) & ": " & dtAlarmTable.Rows.Count.ToString & "  " & stato
    End Sub

    Private Sub Button_Aggiorna_Click(sender As Object, e As EventArgs) Handles Button_Aggiorna.Click
        ReinizializzaTimeoutScreenSaver()
        InitDataGridsAlarmList()
        AggiornaLabelStatus("")
    End Sub

    Private Sub Button_Verifica_Click(sender As Object, e As EventArgs) Handles Button_Verifica.Click, DataGridView1.CellDoubleClick
        ReinizializzaTimeoutScreenSaver()
        ' An empty grid has no current row, so nothing opens.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        RowAlarm = DataGridView1.CurrentRow.Index
        ' The row comes from DataBoundItem rather than dtAlarmTable.Rows(index), so the grid can
        ' be sorted by a column header and still give the clicked record.
        Dim riga As DataRow = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        ' The structures are boxed as ValueType so FieldInfo.SetValue changes the boxed value; on
        ' a plain structure variable SetValue would change only a temporary copy.
        Dim valori As ValueType = New AlarmStruct
        Dim nomi As ValueType = New AlarmStruct
        ' At most 23 columns are copied (field_00 to field_22): 30 columns copy 0..22, while 5
        ' columns copy 0..4 and leave the other fields as New AlarmStruct set them.
        For i As Integer = 0 To Math.Min(22, dtAlarmTable.Columns.Count - 1)
            Dim campo As Reflection.FieldInfo = GetType(AlarmStruct).GetField("field_" & i.ToString("00"))
            campo.SetValue(valori, riga(i).ToString)
            campo.SetValue(nomi, dtAlarmTable.Columns(i).ColumnName)
        Next
        CurrentAlarm_Val = CType(valori, AlarmStruct)
        CurrentAlarm_Text = CType(nomi, AlarmStruct)
        FormEditAlarm.ShowDialog()
        ' The list is read again after the dialog so that verified or archived alarms show their
        ' new state.
        InitDataGridsAlarmList()
        AggiornaLabelStatus("")
    End Sub

    Private Sub Button_Template_Click(sender As Object, e As EventArgs) Handles Button_Template.Click
        ReinizializzaTimeoutScreenSaver()
        If fg_CFR21_IxteNix Then Form_Alarm_Template.ShowDialog()
    End Sub

    Private Sub Button_Exit_Click(sender As Object, e As EventArgs) Handles Button_Exit.Click
        ReinizializzaTimeoutScreenSaver()
        Me.Close()
    End Sub

End Class
