' Sorts ListView rows by the text of one column, converted to a comparable type, in the direction
' given by the ListView's Sorting property.
Partial Public Class G_Futter
    Inherits System.Windows.Forms.Form

#Region "ListviewSort using generics"
    Partial Private Class lvsorter(Of T As IComparable)
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim x1, y1 As T
            Dim item1 As ListViewItem = CType(x, ListViewItem)
            Dim item2 As ListViewItem = CType(y, ListViewItem)

            ' If the text fails to convert, the error is ignored and that side compares as T's
            ' default value.
            Try
                x1 = tc.ConvertFromString(item1.SubItems(column).Text)
            Catch
            End Try
            Try
                y1 = tc.ConvertFromString(item2.SubItems(column).Text)
            Catch
            End Try

            ' Descending negates the result: comparing 2 with 5 gives a negative value, flipped
            ' positive, so 5 sorts first.
            If item1.ListView.Sorting = SortOrder.Ascending Then
                Return x1.CompareTo(y1)
            Else
                Return -(x1.CompareTo(y1))
            End If

        End Function
    End Class
#End Region

End Class
