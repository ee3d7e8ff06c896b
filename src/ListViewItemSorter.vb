''' <summary>
''' Compares the text of one column case-insensitively, so "10" sorts before "9". SortOrder.None
''' treats every pair as equal. The column index must exist on both items.
''' </summary>
Public NotInheritable Class ListViewItemSorter

    Implements IComparer
    Private sortColumn As Integer = 0
    Private currentOrder As SortOrder = SortOrder.None
    Private itemComparer As CaseInsensitiveComparer
    Public Sub New()
        MyBase.New()
        itemComparer = New CaseInsensitiveComparer
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) _
      As Integer Implements System.Collections.IComparer.Compare

        ' Both arguments must be ListViewItem objects, because CType throws InvalidCastException
        ' for any other type.
        Dim itemX As ListViewItem = CType(x, ListViewItem)
        Dim itemY As ListViewItem = CType(y, ListViewItem)
        ' Ascending order uses the comparer's result as it is, for example "apple" before
        ' "Banana".
        Dim result As Integer = _
          itemComparer.Compare(itemX.SubItems(sortColumn).Text, itemY.SubItems(sortColumn).Text)
        If currentOrder = SortOrder.Ascending Then
            Return result
        ElseIf currentOrder = SortOrder.Descending Then
            ' Negating the result reverses each pair's order, so Descending sorts the same texts
            ' in the opposite direction.
            Return (-result)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The column is not checked here, so an index past an item's subitems only fails later, inside
    ''' Compare.
    ''' </summary>
    Public Sub SetSortColumn(ByVal column As Integer)
        sortColumn = column
    End Sub
    Public Function GetSortColumn() As Integer
        Return sortColumn
    End Function
    Public Sub SetSortOrder(ByVal order As SortOrder)
        currentOrder = order
    End Sub
    Public Function GetSortOrder() As SortOrder
        Return currentOrder
    End Function

End Class
