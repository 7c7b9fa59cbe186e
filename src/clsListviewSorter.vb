''' <summary>Sorts ListView items by the text of one column, numbers and dates by value.</summary>
Public Class clsListviewSorter
    Implements IComparer

    Private ReadOnly column As Integer
    Private ReadOnly order As SortOrder

    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        Me.column = column
        Me.order = order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As String = ColumnText(x), b As String = ColumnText(y)
        Dim result As Integer
        ' Numbers compare by value, so "9" sorts before "10". A number compared with plain text
        ' falls through to text order.
        If IsNumeric(a) AndAlso IsNumeric(b) Then
            result = Decimal.Compare(CDec(a), CDec(b))
        ElseIf IsDate(a) AndAlso IsDate(b) Then
            result = Date.Compare(CDate(a), CDate(b))
        Else
            ' Text compares ignoring case.
            result = String.Compare(a, b, True)
        End If
        ' Descending order simply negates the result.
        Return If(order = SortOrder.Descending, -result, result)
    End Function

    Private Function ColumnText(ByVal item As Object) As String
        Dim lvi As ListViewItem = item
        ' An item with fewer subitems than the sort column sorts as empty text.
        Return If(column < lvi.SubItems.Count, lvi.SubItems(column).Text, "")
    End Function

End Class
