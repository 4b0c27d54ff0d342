' Supplies an IComparer that orders ListViewItems by the text in one column, suited to
' ListView.ListViewItemSorter. For each pair, Compare reads the column's text and treats a missing
' subitem as empty. It then compares the two values as numbers if both are numeric, as dates if
' both are dates, and otherwise as strings. Descending order is produced by swapping the operands.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.Collections
Public Class OLListViewSort

    Public Class clsListviewSorter
        Implements IComparer

        ''' <summary>
        ''' Zero-based SubItems index, where 0 is the item's own text.
        ''' </summary>
        Private m_ColumnNumber As Integer
        ''' <summary>
        ''' Only Ascending sorts upward; Descending and None both take the reversed branch.
        ''' </summary>
        Private m_SortOrder As SortOrder

        Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
            m_ColumnNumber = column_number
            m_SortOrder = sort_order
        End Sub
        ' Compare the items in the appropriate column
        ' for objects x and y.
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim ListviewX As ListViewItem = DirectCast(x, ListViewItem)
            Dim ListviewY As ListViewItem = DirectCast(y, ListViewItem)
            Dim Itemx As String
            Dim Itemy As String

            ' A row with too few subitems counts as an empty string, which is neither numeric nor
            ' a date, so that pair falls through to string comparison.
            If ListviewX.SubItems.Count <= m_ColumnNumber Then
                Itemx = ""
            Else
                Itemx = ListviewX.SubItems(m_ColumnNumber).Text
            End If

            If ListviewY.SubItems.Count <= m_ColumnNumber Then
                Itemy = ""
            Else
                Itemy = ListviewY.SubItems(m_ColumnNumber).Text
            End If

            If m_SortOrder = SortOrder.Ascending Then
                ' Numeric comparison puts "9" before "10", whereas a plain string comparison would
                ' put "10" first.
                If (IsNumeric(Itemx) And IsNumeric(Itemy)) Then
                    Return CDbl(Itemx).CompareTo(CDbl(Itemy))
                ElseIf (IsDate(Itemx) And IsDate(Itemy)) Then
                    Return DateTime.Parse(Itemx).CompareTo(DateTime.Parse(Itemy))
                Else
                    Return String.Compare(Itemx, Itemy)
                End If
            Else
                ' Swapping the operands reverses the order without negating the result.
                If (IsNumeric(Itemx) And IsNumeric(Itemy)) Then
                    Return CDbl(Itemy).CompareTo(CDbl(Itemx))
                ElseIf (IsDate(Itemx) And IsDate(Itemy)) Then
                    Return DateTime.Parse(Itemy).CompareTo(DateTime.Parse(Itemx))
                Else
                    Return String.Compare(Itemy, Itemx)
                End If
            End If
        End Function
    End Class
End Class
