' Orders ListView rows by the text of one subitem column. The column index and direction are fixed
' when the comparer is built. True compares x to y for ascending order, and False swaps the
' operands. Null items, or a column index past an item's subitems, compare as equal (0) instead of
' throwing.
Option Strict On
Option Explicit On

Imports System.Windows.Forms


Public Class ListViewItemComparer
    Implements IComparer

    Private col As Integer
    Private sortOrder As Boolean

    Public Sub New(ByVal column As Integer, ByVal order As Boolean)

        col = column
        sortOrder = order

    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
                   Implements System.Collections.IComparer.Compare

        Try
            If sortOrder Then
                If Not x Is Nothing And Not y Is Nothing Then
                    Return [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                                            CType(y, ListViewItem).SubItems(col).Text)

                Else
                    Return 0
                End If
            Else
                If Not x Is Nothing And Not y Is Nothing Then
                    ' The operands are swapped here, so texts "a" and "b" give 1 instead of -1 and
                    ' "b" sorts first.
                    Return [String].Compare(CType(y, ListViewItem).SubItems(col).Text, _
                                            CType(x, ListViewItem).SubItems(col).Text)

                Else
                    Return 0
                End If
            End If
        Catch eR As ArgumentOutOfRangeException
            Return 0

        Catch eRR As ArgumentException
            Return 0

        End Try
    End Function 'Compare

End Class
