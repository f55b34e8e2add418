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

    Private SortColumn As Integer = -1
    Private Descending As Boolean
    Private ResortPending As Boolean

    Protected Overrides Sub OnColumnClick(ByVal e As ColumnClickEventArgs)
        If SortStyle = SortStyles.SortSelectedColumn Then
            Descending = e.Column = SortColumn AndAlso Not Descending
            SortColumn = e.Column
            ' Setting a new sorter sorts the rows.
            ListViewItemSorter = New ColumnComparer(Me)
        End If
        MyBase.OnColumnClick(e)
    End Sub

    Private Function CompareRows(ByVal x As ListViewItem, ByVal y As ListViewItem) As Integer
        If x.SubItems.Count <= SortColumn OrElse y.SubItems.Count <= SortColumn Then
            ' A row added with its text alone gets its other columns next: sort again once the
            ' code adding it is done.
            If Not ResortPending Then
                ResortPending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  ResortPending = False
                                                  Sort()
                                              End Sub))
            End If
            Return 0
        End If
        Dim Result As Integer = String.Compare(x.SubItems(SortColumn).Text, y.SubItems(SortColumn).Text)
        Return If(Descending, -Result, Result)
    End Function

    Private Class ColumnComparer
        Implements IComparer

        Private ReadOnly Owner As SortableListView

        Public Sub New(ByVal Owner As SortableListView)
            Me.Owner = Owner
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return Owner.CompareRows(x, y)
        End Function
    End Class
End Class
