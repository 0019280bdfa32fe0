Option Strict Off
Option Explicit On
Imports System.Collections

Namespace Utilidades
Public Class ListViewSorter
    Implements IComparer

    ' The index of the column to be sorted.
    Private m_SortColumn As Integer
    ' The sort order for this column.
    Private m_SortOrder As SortOrder

    ' Constructor.
    Public Sub New(ByVal column_number As Integer, _
                       ByVal sort_order As SortOrder)
        ' Initialize the column number and sort order.
        m_SortColumn = column_number
        m_SortOrder = sort_order
    End Sub

    ' Compare the items in the appropriate column
    ' for objects x and y.
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare

        Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
        Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

        ' Get the sub-item values.
        Dim string_x As String
        ' A row with fewer sub-items than the sort column sorts as an empty string.
        If item_x.SubItems.Count <= m_SortColumn Then
            string_x = ""
        Else
            string_x = item_x.SubItems(m_SortColumn).Text
        End If

        Dim string_y As String
        If item_y.SubItems.Count <= m_SortColumn Then
            string_y = ""
        Else
            string_y = item_y.SubItems(m_SortColumn).Text
        End If

        ' Compare them.
        If IsNumeric(string_x) And IsNumeric(string_y) Then
            Dim x_dbl As Double = CDbl(string_x)
            Dim y_dbl As Double = CDbl(string_y)

            If m_SortOrder = SortOrder.Ascending Then
                Return x_dbl.CompareTo(y_dbl)
            Else
                ' Return the results of the comparison.
                Return y_dbl.CompareTo(x_dbl)
            End If
        Else
            ' Return the results of the comparison.
            If m_SortOrder = SortOrder.Ascending Then
                ' Ordinal comparison is case-sensitive and ignores culture. For example, "B" sorts
                ' before "a".
                Return String.CompareOrdinal(string_x, string_y)
            Else
                Return String.CompareOrdinal(string_y, string_x)
            End If

        End If
    End Function

    ''' <summary>
    ''' The caller must keep the returned header and pass it back on the next click. Otherwise every
    ''' click sorts ascending.
    ''' </summary>
    Public Function OrdenarColumna(ByVal lista As System.Windows.Forms.ListView, e As ColumnClickEventArgs, ByVal m_SortingColumn As ColumnHeader) As ColumnHeader


        Dim new_sorting_column As ColumnHeader = lista.Columns(e.Column)

        ' Determine what the last sort order was and change it.
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            sort_order = SortOrder.Ascending
        ElseIf new_sorting_column.Equals(m_SortingColumn) Then
            ' Same column. Switch the sort order.
            If m_SortingColumn.Tag = "Ascending" Then
                sort_order = SortOrder.Descending
            Else
                sort_order = SortOrder.Ascending
            End If
        Else
            ' New column. Sort ascending.
            sort_order = SortOrder.Ascending
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Tag = "Ascending"
        Else
            m_SortingColumn.Tag = "Descending"
        End If

        ' Create a comparer.
        lista.ListViewItemSorter = New ListViewSorter(e.Column, sort_order)

        ' Sort.
        lista.Sort()
        Return (m_SortingColumn)
    End Function
End Class
End Namespace
