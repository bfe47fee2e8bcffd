''' <summary>
''' Sorts ListView rows by the text of one column; used by every list's ColumnClick.
''' </summary>
Public Class ListViewItemComparer
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Column index whose SubItems text is compared; 0 is the row's own text.
    ''' </summary>
    Private col As Integer
    Private ascending As Boolean

    Public Sub New(ByVal column As Integer, ByVal ascending As Boolean)
        Me.col = column
        Me.ascending = ascending
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Culture-aware text order, so "10" sorts before "9": numeric columns do not sort by
        ' value.
        Dim result As Integer = String.Compare(column_text(x), column_text(y))
        If Not ascending Then result = -result
        Return result
    End Function

    Private Function column_text(ByVal item As Object) As String
        ' Every item compared must be a ListViewItem, or CType throws.
        Dim row As ListViewItem = CType(item, ListViewItem)
        ' A row without this column counts as empty text, so it sorts first ascending and last
        ' descending.
        If col < row.SubItems.Count Then Return row.SubItems(col).Text
        Return ""
    End Function

End Class
