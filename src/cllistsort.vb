''' <summary>
''' ListView sorter set on a column click: compares two rows by the text of one column. order True
''' (the default) sorts ascending, False descending.
''' </summary>
Public Class cllistsort
    Implements IComparer

    Private col As Integer
    Private asc As Boolean

    Public Sub New(ByVal column As Integer)
        Me.New(column, True)
    End Sub

    Public Sub New(ByVal column As Integer, ByVal order As Boolean)
        col = column
        asc = order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim r As Integer = String.Compare(celltext(x), celltext(y))
        If asc Then Return r Else Return -r
    End Function

    ' A row without that column sorts as an empty text.
    Private Function celltext(ByVal item As Object) As String
        Dim lvi As ListViewItem = CType(item, ListViewItem)
        If col < lvi.SubItems.Count Then Return lvi.SubItems(col).Text
        Return ""
    End Function
End Class
