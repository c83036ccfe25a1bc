''' <summary>
''' Sorts ListView rows by one column: column 0 as text, others as whole numbers.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer
    Private col As Integer
    Private sortOrder As SortOrder

    Public Sub New()
        col = 0
        sortOrder = SortOrder.Ascending
    End Sub

    Public Sub New(ByVal column As Integer)
        col = column
        sortOrder = SortOrder.Ascending
    End Sub

    Public Sub New(ByVal column As Integer, ByVal s As SortOrder)
        col = column
        sortOrder = s
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim returnVal As Integer
        If col = 0 Then
            ' The sort column is the 1st column.
            If (sortOrder = sortOrder.Ascending) Then
                ' True makes the comparison ignore case.
                returnVal = String.Compare(DirectCast(x, ListViewItem).SubItems(col).Text, _
                            DirectCast(y, ListViewItem).SubItems(col).Text, True)
            Else
                returnVal = String.Compare(DirectCast(y, ListViewItem).SubItems(col).Text, _
                             DirectCast(x, ListViewItem).SubItems(col).Text, True)
            End If
        Else
            ' Val reads an empty or non-numeric cell as 0, so every row has a number to compare.
            Try
                ' The sort column is a numeric column.
                If sortOrder = sortOrder.Ascending Then
                    returnVal = Val(DirectCast(x, ListViewItem).SubItems(col).Text).CompareTo( _
                                Val(DirectCast(y, ListViewItem).SubItems(col).Text))
                Else
                    ' Descending swaps the operands; for x = 3, y = 5 this gives 1, placing x
                    ' after y.
                    returnVal = Val(DirectCast(y, ListViewItem).SubItems(col).Text).CompareTo( _
                                Val(DirectCast(x, ListViewItem).SubItems(col).Text))
                End If
            Catch
            End Try
        End If
        Return returnVal
    End Function
End Class
