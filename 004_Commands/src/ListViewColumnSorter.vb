Imports System.Collections

''' <summary>
''' Sorts ListView items by the text of the SortColumn cell. Descending reverses the order and None
''' leaves the items as they are. Used by 004_Commands and 008_PDFViewerActiveXTestVBNet.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer = 0
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If Order = SortOrder.None Then Return 0
        Dim nResult As Integer = String.Compare(CellText(x), CellText(y), StringComparison.CurrentCultureIgnoreCase)
        If Order = SortOrder.Descending Then Return -nResult
        Return nResult
    End Function

    Private Function CellText(ByVal item As Object) As String
        Dim lvi As ListViewItem = CType(item, ListViewItem)
        If SortColumn < lvi.SubItems.Count Then Return lvi.SubItems(SortColumn).Text
        Return ""
    End Function
End Class
