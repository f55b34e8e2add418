''' <summary>
''' A ListView that, with SortSelectedColumn, sorts its rows by the text of a clicked column; a
''' second click on the same column reverses the order.
''' </summary>
Public Class SortableListView
    Inherits ListView

    Public Enum SortStyles
        SortSelectedColumn
    End Enum

    Public Property SortStyle As SortStyles

    Private Class ColumnComparer
        Implements IComparer

        Public Column As Integer
        Public Order As SortOrder

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim Result As Integer = String.Compare(x.SubItems(Column).Text, y.SubItems(Column).Text)
            If Order = SortOrder.Descending Then Result = -Result
            Return Result
        End Function
    End Class

    Protected Overrides Sub OnColumnClick(ByVal e As ColumnClickEventArgs)
        If SortStyle = SortStyles.SortSelectedColumn Then
            Dim Sorter As ColumnComparer = TryCast(ListViewItemSorter, ColumnComparer)
            If Sorter IsNot Nothing AndAlso Sorter.Column = e.Column AndAlso Sorter.Order = SortOrder.Ascending Then
                Sorting = SortOrder.Descending
            Else
                Sorting = SortOrder.Ascending
            End If
            ListViewItemSorter = New ColumnComparer With {.Column = e.Column, .Order = Sorting}
        End If
        MyBase.OnColumnClick(e)
    End Sub
End Class
