''' <summary>
''' Orders ListView items by the text of one subitem column, as the IComparer handed to a sort.
''' Items drawn in blue text always come first, whatever the direction. Among the rest, fully
''' numeric text compares as numbers and sorts ahead of non-numeric text when ascending. Other text
''' compares by its leading number when both sides have a nonzero one, and as strings otherwise.
''' SortDirection reverses every result except the blue rule, and any error returns 0, so the pair
''' counts as equal.
''' </summary>
Class ListViewItemComparer
    Implements IComparer
    Private col As Integer
    Dim num1 As Double
    Dim num2 As Double
    Public SortDirection As Windows.Forms.SortOrder
    ''' <summary>
    ''' The column is 0 and SortDirection keeps its zero value, SortOrder.None; every branch tests
    ''' only for Ascending, so None sorts like descending.
    ''' </summary>
    Public Sub New()
        col = 0
    End Sub
    Public Sub New(ByVal column As Integer, ByVal Order As Windows.Forms.SortOrder)
        col = column
        SortDirection = Order
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Try
            ' These two checks run before any direction test, so blue items stay on top even when
            ' the order is reversed; two blue or two non-blue items fall through to the column
            ' comparison.
            If DirectCast(x, ListViewItem).ForeColor.ToKnownColor = KnownColor.Blue And Not DirectCast(y, ListViewItem).ForeColor.ToKnownColor = KnownColor.Blue Then Return -1
            If Not DirectCast(x, ListViewItem).ForeColor.ToKnownColor = KnownColor.Blue And DirectCast(y, ListViewItem).ForeColor.ToKnownColor = KnownColor.Blue Then Return 1

            If IsNumeric(DirectCast(x, ListViewItem).SubItems(col).Text) And IsNumeric(DirectCast(y, ListViewItem).SubItems(col).Text) Then
                num1 = DirectCast(x, ListViewItem).SubItems(col).Text
                num2 = DirectCast(y, ListViewItem).SubItems(col).Text
                If SortDirection = SortOrder.Ascending Then
                    If num1 < num2 Then Return -1
                    If num1 = num2 Then Return 0
                    Return 1
                Else
                    If num1 < num2 Then Return 1
                    If num1 = num2 Then Return 0
                    Return -1
                End If
            ElseIf IsNumeric(DirectCast(x, ListViewItem).SubItems(col).Text) And Not IsNumeric(DirectCast(y, ListViewItem).SubItems(col).Text) Then
                ' Only one side is fully numeric here, so the numeric one goes first when
                ' ascending and last otherwise.
                If SortDirection = SortOrder.Ascending Then
                    Return -1
                Else
                    Return 1
                End If
            ElseIf Not IsNumeric(DirectCast(x, ListViewItem).SubItems(col).Text) And IsNumeric(DirectCast(y, ListViewItem).SubItems(col).Text) Then
                If SortDirection = SortOrder.Ascending Then
                    Return 1
                Else
                    Return -1
                End If
            End If

            ' Val reads the leading number and gives 0 when there is none: "10 kb" against "9 kb"
            ' yields 10 and 9, so ascending returns 1 and the larger value sorts later.
            num1 = Val(DirectCast(x, ListViewItem).SubItems(col).Text)
            num2 = Val(DirectCast(y, ListViewItem).SubItems(col).Text)

            If Not num1 = 0 And Not num2 = 0 Then
                If SortDirection = SortOrder.Ascending Then
                    If num1 < num2 Then Return -1
                    If num1 = num2 Then Return 0
                    Return 1
                Else
                    If num1 < num2 Then Return 1
                    If num1 = num2 Then Return 0
                    Return -1
                End If
            Else
                If SortDirection = SortOrder.Ascending Then
                    Return String.Compare(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)
                Else
                    Return String.Compare(DirectCast(y, ListViewItem).SubItems(col).Text, DirectCast(x, ListViewItem).SubItems(col).Text)
                End If
            End If

        Catch ex As Exception
            ' A failed cast or a column index past an item's subitems ends here, and the pair is
            ' treated as equal.
            Return 0
        End Try
    End Function
End Class
