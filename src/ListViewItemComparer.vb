''' <summary>
''' ListView1.ListViewItemSorter: orders the rows by the text of one column.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private Column As Integer

    Public Sub New(ByVal Column As Integer)
        Me.Column = Column
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return String.Compare(CType(x, ListViewItem).SubItems(Column).Text, CType(y, ListViewItem).SubItems(Column).Text)
    End Function

End Class
