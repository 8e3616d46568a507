''' <summary>
''' Orders ListView items by the text of one column: as numbers where both texts are numbers, as
''' text otherwise, and the other way round for Descending.
''' </summary>
Public Class clsListviewSorter
    Implements IComparer

    Private m_ColumnNumber As Integer
    Private m_SortOrder As SortOrder

    Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
        m_ColumnNumber = column_number
        m_SortOrder = sort_order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim string_x As String = DirectCast(x, ListViewItem).SubItems(m_ColumnNumber).Text
        Dim string_y As String = DirectCast(y, ListViewItem).SubItems(m_ColumnNumber).Text
        Dim number_x, number_y As Double
        Dim result As Integer
        If Double.TryParse(string_x, number_x) AndAlso Double.TryParse(string_y, number_y) Then
            result = number_x.CompareTo(number_y)
        Else
            result = String.Compare(string_x, string_y)
        End If
        If m_SortOrder = SortOrder.Descending Then
            Return -result
        End If
        Return result
    End Function

End Class
