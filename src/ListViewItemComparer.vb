' Orders ListView items by the text of one subitem column, for use as a list's item sorter.
' Assigning the column that is already set flips Ascending and Descending, so a column-click
' handler can toggle the direction just by setting Column. While SortEnable is False, every pair
' compares as equal.
Imports System.Windows.Forms

Public Class ListViewItemComparer
    Implements IComparer
    Private _column As Integer
    Private _order As SortOrder
    Private _SortEnable As Boolean

    Public Property Column() As Integer
        Get
            Return _column
        End Get
        Set(ByVal Value As Integer)
            ' Example: column 2 ascending, set Column = 2 gives descending, set it again gives
            ' ascending, and set Column = 3 keeps the current direction. A None order is left
            ' unchanged.
            If _column = Value Then
                If _order = SortOrder.Ascending Then
                    _order = SortOrder.Descending
                ElseIf _order = SortOrder.Descending Then
                    _order = SortOrder.Ascending
                End If
            End If
            _column = Value
        End Set
    End Property
    Public Property Order() As SortOrder
        Get
            Return _order
        End Get
        Set(ByVal Value As SortOrder)
            _order = Value
        End Set
    End Property
    Public Property SortEnable() As Boolean
        Get
            Return _SortEnable
        End Get
        Set(ByVal Value As Boolean)
            _SortEnable = Value
        End Set
    End Property

    Public Sub New(ByVal col As Integer, ByVal ord As SortOrder, ByVal sortEnable As Boolean)
        Me._column = col
        Me._order = ord
        Me._SortEnable = sortEnable
    End Sub

    Public Sub New()
        Me._column = 0
        Me._order = SortOrder.Ascending
        Me._SortEnable = False
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

        Dim returnVal As Integer = 0

        ' Returning 0 for every pair makes all items equal, so no reordering by text happens.
        If _SortEnable = False Then
            returnVal = 0
            Return returnVal
        End If

        If _SortEnable = True Then

            ' Compare changes the stored order, so after the first comparison Order reads back
            ' Ascending instead of None.
            If _order = SortOrder.None Then
                _order = SortOrder.Ascending
            End If
            ' Both arguments must be ListViewItem, and _column must be a valid SubItems index for
            ' each item, otherwise the cast or the indexing throws.
            Dim listviewX As ListViewItem = CType(x, ListViewItem)
            Dim listviewY As ListViewItem = CType(y, ListViewItem)
            ' String.Compare compares culture-sensitively as text, so "10" sorts before "9".
            returnVal = [String].Compare(listviewX.SubItems(_column).Text, listviewY.SubItems(_column).Text)

            If _order = SortOrder.Descending Then
                ' Negating reverses the result, for example 1 becomes -1, giving descending order.
                returnVal = -returnVal
            ElseIf _order = SortOrder.None Then
                returnVal = 0
            End If
            Return returnVal
        End If
    End Function
End Class
