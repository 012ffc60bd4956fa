''' <summary>
''' Orders ListView rows by the text of one column, reversed when not ascending.
''' </summary>
Friend Class ListViewItemComparer
    Implements IComparer

    Private ReadOnly mColumn As Integer
    Private ReadOnly mAscending As Boolean

    Friend Sub New(ByVal column As Integer, ByVal ascending As Boolean)
        mColumn = column
        mAscending = ascending
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim result As Integer = String.Compare(DirectCast(x, ListViewItem).SubItems(mColumn).Text,
                                               DirectCast(y, ListViewItem).SubItems(mColumn).Text)
        If mAscending Then Return result
        Return -result
    End Function

End Class
