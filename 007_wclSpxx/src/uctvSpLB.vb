' Lets the user tick item categories in a checked list and turns that choice, plus a date range,
' into a SQL filter fragment. InitFormPara must run first: it stores the business object and dates
' and fills the list, and both getQrySql and the refresh menu rely on them. Each check change made
' through the menus or the list raises Validated so a host can react. getQrySql returns an empty
' string when nothing is ticked.
Imports bizSpxx

Public Class uctvSpLB
    Dim dtStartDate As Date
    Dim dtEndDate As Date
    Dim sBiz As pub.clsTBizSpxx
    Public Sub InitFormPara(ByVal sBizIn As pub.clsTBizSpxx, ByVal dtStartDateIn As Date, ByVal dtEndDateIn As Date)
        sBiz = sBizIn
        dtStartDate = dtStartDateIn
        dtEndDate = dtEndDateIn
        sBiz.bizSpxxGetLocalSplbSumToCheckListBox(CheckedListBox2)
    End Sub
    ''' <summary>
    ''' Builds the 23-character lower bound of an operation ID for a day: a fixed prefix, the yyMMdd
    ''' date, then zeros, so string comparison matches every ID from that day on.
    ''' </summary>
    Private Function getDateCzid23(ByVal strDate As Date) As String
        Return "311" & strDate.ToString("yyMMdd") & "00000000000000"
    End Function
    Private Function getDateCzid18(ByVal strDate As Date) As String
        Return "311" & strDate.ToString("yyMMdd") & "000000000"
    End Function
    Public Function getQrySql() As String
        Dim sqlStrs, strType As String
        Dim i, nIndex As Integer
        ' Matches IDs in either the 23- or 18-character form; the upper bound uses the day after
        ' dtEndDate, so the end date itself is included.
        sqlStrs = "((a.操作ID >='" & getDateCzid23(dtStartDate) & "' "
        sqlStrs = sqlStrs & " and a.操作ID <'" & getDateCzid23(dtEndDate.AddDays(1)) & "') "
        sqlStrs = sqlStrs & " or (a.操作ID >='" & getDateCzid18(dtStartDate) & "' "
        sqlStrs = sqlStrs & " and a.操作ID <'" & getDateCzid18(dtEndDate.AddDays(1)) & "'))"
        strType = ""
        For i = 0 To CheckedListBox2.CheckedItems.Count - 1
            ' Text from the first "(" on is dropped, so an item like A(12) contributes A; single
            ' quotes are doubled for the SQL literal.
            nIndex = CType(CheckedListBox2.CheckedItems(i), String).IndexOf("(")
            If nIndex > 0 Then
                strType = strType & CType(CheckedListBox2.CheckedItems(i), String).Substring(0, nIndex).Replace("'", "''") & "','"
            Else
                strType = strType & CType(CheckedListBox2.CheckedItems(i), String).Replace("'", "''") & "','"
            End If
        Next i
        If strType.Length > 0 Then
            ' Strips the trailing quote-comma-quote separator: items A and B give A','B',' which
            ' becomes A','B and then ('A','B').
            strType = strType.Remove(strType.Length - 3, 3)
            sqlStrs = sqlStrs & " and a.所属类别 in ('" & strType & "') "
        Else
            sqlStrs = ""
        End If
        Return sqlStrs
    End Function

    Private Sub 全选AToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 全选AToolStripMenuItem.Click
        Dim i As Integer

        For i = 0 To CheckedListBox2.Items.Count - 1
            CheckedListBox2.SetItemCheckState(i, CheckState.Checked)
        Next
        Me.OnValidated(e)
    End Sub

    Private Sub 去全选UToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 去全选UToolStripMenuItem.Click
        Dim i As Integer

        For i = 0 To CheckedListBox2.Items.Count - 1
            CheckedListBox2.SetItemCheckState(i, CheckState.Unchecked)
        Next
        Me.OnValidated(e)
    End Sub

    Private Sub 反选ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 反选ToolStripMenuItem.Click
        Dim i As Integer
        For i = 0 To CheckedListBox2.Items.Count - 1
            If CheckedListBox2.GetItemChecked(i) Then
                CheckedListBox2.SetItemCheckState(i, CheckState.Unchecked)
            Else
                CheckedListBox2.SetItemCheckState(i, CheckState.Checked)
            End If
        Next
        Me.OnValidated(e)
    End Sub

    Private Sub CheckedListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBox2.SelectedIndexChanged
        Me.OnValidated(e)
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        sBiz.bizSpxxGetLocalSplbSumToCheckListBox(CheckedListBox2)
    End Sub
End Class
