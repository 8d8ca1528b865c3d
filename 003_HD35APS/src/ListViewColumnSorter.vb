''' <summary>Orders ListView items by the text of one column, ascending or descending.</summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer = 0
    Public Property Order As SortOrder = SortOrder.None

    ''' <summary>Compares the SortColumn texts, as numbers when both are numbers; None keeps the order.</summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As String = CType(x, ListViewItem).SubItems(SortColumn).Text
        Dim b As String = CType(y, ListViewItem).SubItems(SortColumn).Text
        Dim na, nb As Double
        Dim result As Integer
        If Double.TryParse(a, na) And Double.TryParse(b, nb) Then
            result = na.CompareTo(nb)
        Else
            result = String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
        End If
        Select Case Order
            Case SortOrder.Ascending
                Return result
            Case SortOrder.Descending
                Return -result
            Case Else
                Return 0
        End Select
    End Function

End Class
