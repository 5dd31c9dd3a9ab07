Namespace pub

    ''' <summary>列表视图: the added-goods lists of frmSP_SPXX / frmSP_SPXX_LC.</summary>
    Public Class clsTListView

        Public Sub New()
        End Sub

        ''' <summary>Details view with one column per title, of the given widths (replaces the columns).</summary>
        Public Sub SetListViewTitle(ByVal lvIn As ListView, ByVal strTitles() As String, ByVal iWidths() As Integer)
            lvIn.View = View.Details
            lvIn.FullRowSelect = True
            lvIn.GridLines = True
            lvIn.Columns.Clear()
            For i As Integer = 0 To strTitles.Length - 1
                Dim w As Integer = 100
                If iWidths IsNot Nothing AndAlso i < iWidths.Length Then w = iWidths(i)
                lvIn.Columns.Add(strTitles(i), w)
            Next
        End Sub

        ''' <summary>Appends one row: the first value as the item, the rest as its sub-items.</summary>
        Public Sub AddListViewValue(ByVal lvIn As ListView, ByVal strValues() As String)
            If strValues Is Nothing OrElse strValues.Length = 0 Then Return
            Dim item As New ListViewItem(strValues(0))
            For i As Integer = 1 To strValues.Length - 1
                item.SubItems.Add(strValues(i))
            Next
            lvIn.Items.Add(item)
            item.EnsureVisible()
        End Sub

    End Class

End Namespace
