''' <summary>
''' Comparers for lsvProcesses' columns: each compares the two rows' text in one column and
''' reverses the result for a descending sort.
''' </summary>
Public Class ListViewNumericSort
    Implements IComparer

    ''' <summary>
    ''' Index into the row's SubItems, where 0 is the row's own text.
    ''' </summary>
    Private mColumn As Integer
    Private mOrder As SortOrder

    Public Sub New(ByVal Column As Integer, ByVal Order As SortOrder)
        mColumn = Column
        mOrder = Order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' Val reads only the leading number, so "12 KB" compares as 12, and text with no leading
        ' number compares as 0; x and y are reached late-bound as ListViewItem rows.
        Dim result As Integer = Val(x.SubItems(mColumn).Text).CompareTo(Val(y.SubItems(mColumn).Text))
        ' Negating the result flips every comparison, which turns ascending order into descending.
        If mOrder = SortOrder.Descending Then result = -result
        Return result
    End Function

End Class

Public Class ListViewStringSort
    Implements IComparer

    Private mColumn As Integer
    Private mOrder As SortOrder

    Public Sub New(ByVal Column As Integer, ByVal Order As SortOrder)
        mColumn = Column
        mOrder = Order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' String.Compare uses the current culture.
        Dim result As Integer = String.Compare(x.SubItems(mColumn).Text, y.SubItems(mColumn).Text)
        If mOrder = SortOrder.Descending Then result = -result
        Return result
    End Function

End Class

Public Class ListViewDateSort
    Implements IComparer

    Private mColumn As Integer
    Private mOrder As SortOrder

    Public Sub New(ByVal Column As Integer, ByVal Order As SortOrder)
        mColumn = Column
        mOrder = Order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' CDate parses with the current culture, and text that is not a date throws
        ' InvalidCastException.
        Dim result As Integer = Date.Compare(CDate(x.SubItems(mColumn).Text), CDate(y.SubItems(mColumn).Text))
        If mOrder = SortOrder.Descending Then result = -result
        Return result
    End Function

End Class
