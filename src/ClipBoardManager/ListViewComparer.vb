' Orders ListViewItem objects by the text of one column, trying a numeric comparison first, then a
' date comparison, then a culture-sensitive string comparison. The sign of the result is flipped
' for any order other than ascending.
Namespace ClipBoardManager
Public Class ListViewComparer
    Implements IComparer
    ''' <summary>
    ''' Zero-based subitem index chosen at construction; it is fixed for the life of this comparer.
    ''' </summary>
    Dim ColumnNumber As Integer
    Dim SortOrder As SortOrder

    Public Sub New(column_number As Integer, _
        sort_order As SortOrder)
        ColumnNumber = column_number
        SortOrder = sort_order
    End Sub

    Public Function Compare(object_x As Object, _
        object_y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

        Dim item_x As ListViewItem = TryCast(object_x, ListViewItem)
        Dim item_y As ListViewItem = TryCast(object_y, ListViewItem)

        Dim string_x As String
        ' An item without this column compares as empty text, which fails both parses below and
        ' forces string comparison.
        If item_x.SubItems.Count > ColumnNumber Then
            string_x = item_x.SubItems(ColumnNumber).Text
        Else
            string_x = ""
        End If

        Dim string_y As String
        If item_y.SubItems.Count > ColumnNumber Then
            string_y = item_y.SubItems(ColumnNumber).Text
        Else
            string_y = ""
        End If

        Dim result As Integer
        Dim double_x, double_y As Double
        ' Both texts must parse for numeric ordering; for example, "10" and "9" compare as 10 > 9,
        ' while as strings "10" sorts first.
        If Double.TryParse(string_x, double_x) AndAlso _
            Double.TryParse(string_y, double_y) Then

            ' Treat as a number.
            result = double_x.CompareTo(double_y)
        Else
            Dim date_x, date_y As DateTime
            If DateTime.TryParse(string_x, date_x) AndAlso _
                DateTime.TryParse(string_y, date_y) Then

                ' Treat as a date.
                result = date_x.CompareTo(date_y)
            Else
                ' Treat as a string.
                result = string_x.CompareTo(string_y)
            End If
        End If

        ' Return the correct result depending on whether
        ' we're sorting ascending or descending.
        If SortOrder = SortOrder.Ascending Then
            Return result
        Else
            ' Any order other than Ascending, including None, reverses the result.
            Return -result
        End If
    End Function
End Class
End Namespace
