Public Class groupSorter
    Implements IComparer(Of ListViewGroup)
    ' Sort the date in descending order so recent dates appear at the top.
    Function Compare(ByVal x As ListViewGroup, ByVal y As ListViewGroup) _
        As Integer Implements IComparer(Of ListViewGroup).Compare

        Dim x_obj As DateTime
        ' An unparsable name leaves DateTime.MinValue, so such groups sort after every dated
        ' group.
        DateTime.TryParse(x.Name, x_obj)

        Dim y_obj As DateTime
        DateTime.TryParse(y.Name, y_obj)

        Return -x_obj.CompareTo(y_obj)
    End Function
End Class
