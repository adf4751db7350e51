''' <summary>
''' Sorts a ListView by one column, with a sorter type for each column.
''' </summary>
Public Class cListViewSortManager
    Private m_ListView As ListView
    Private m_Sorters() As Type

    Public Sub New(ByVal list As ListView, ByVal sorters() As Type, ByVal column As Integer, ByVal order As SortOrder)
        m_ListView = list
        m_Sorters = sorters
        Sort(column, order)
    End Sub

    Public Sub Sort(ByVal column As Integer, ByVal order As SortOrder)
        m_ListView.ListViewItemSorter = CType(Activator.CreateInstance(m_Sorters(column), column, order = SortOrder.Descending), IComparer)
    End Sub
End Class

''' <summary>
''' Compares two rows by the text of one column.
''' </summary>
Public Class cListViewTextSort
    Implements IComparer
    Protected m_Column As Integer
    Protected m_Descending As Boolean

    Public Sub New(ByVal column As Integer, ByVal descending As Boolean)
        m_Column = column
        m_Descending = descending
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Compare = String.Compare(ColumnText(x), ColumnText(y))
        If m_Descending Then Compare = -Compare
    End Function

    Private Function ColumnText(ByVal item As ListViewItem) As String
        If m_Column < item.SubItems.Count Then Return item.SubItems(m_Column).Text
        Return ""
    End Function
End Class

''' <summary>
''' The comparer of a column click: the column's text, descending when the flag is set.
''' </summary>
Public Class cListViewItemComparer
    Inherits cListViewTextSort

    Public Sub New(ByVal column As Integer, ByVal descending As Boolean)
        MyBase.New(column, descending)
    End Sub
End Class
