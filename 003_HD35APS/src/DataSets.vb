''' <summary>
''' Data sets the report forms bind at design time. Each holds the one table its BindingSource
''' names, with the columns the form fills; the forms hand the report their own filled table.
''' </summary>
Public Class NewDataSet
    Inherits DataSet

    Public Sub New()
        DataSetName = "NewDataSet"
        AggiungiTabella(Me, "AuditTrail", "DATE_TIME computer user access_point category remark old_value new_value title_1 title_2 title_3 footer_1 footer_2")
    End Sub

    ''' <summary>Adds a table of String columns, the names separated by spaces.</summary>
    Friend Shared Sub AggiungiTabella(ByVal ds As DataSet, ByVal nome As String, ByVal colonne As String)
        Dim t As DataTable = ds.Tables.Add(nome)
        For Each c As String In colonne.Split(" "c)
            If c <> "" Then t.Columns.Add(c)
        Next
    End Sub
End Class

Public Class DataSet_x
    Inherits DataSet

    Public Sub New()
        DataSetName = "DataSet_x"
        NewDataSet.AggiungiTabella(Me, "DataTable1", "")
    End Sub
End Class

Public Class Measure
    Inherits DataSet

    Public Sub New()
        DataSetName = "Measure"
        Dim colonne As String = "DATE_TIME date_double title_1 title_2 title_3 footer_1 path1 image1"
        For i As Integer = 1 To 12
            colonne &= String.Format(" meas_{0} image_chart_{0:00} path_chart_{0:00}", i)
        Next
        NewDataSet.AggiungiTabella(Me, "Measure", colonne)
    End Sub
End Class
