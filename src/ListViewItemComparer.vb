' Sorts ListView rows by the text of the single sub-item column chosen when the comparer is built,
' using String.Compare's culture-sensitive ordering.
Imports System.Collections

Public Class ListViewItemComparer
    Implements IComparer

    Private _column As Integer

    Public Sub New(ByVal col As Integer)
        _column = col
    End Sub

    ''' <summary>
    ''' Both arguments must be ListViewItems that have a sub-item at the column index, or the cast
    ''' or the SubItems lookup throws.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements System.Collections.IComparer.Compare

        'ListViewItemにキャストする
        Dim itemX, itemY As ListViewItem
        itemX = DirectCast(x, ListViewItem)
        itemY = DirectCast(y, ListViewItem)

        '列を順に比較する
        Return String.Compare(itemX.SubItems(_column).Text, _
            itemY.SubItems(_column).Text)
    End Function

End Class
