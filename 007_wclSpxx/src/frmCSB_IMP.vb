Imports libSpxx

''' <summary>
''' 参数导入: offers the goods categories (商品类别) or units (计量单位) that the local goods use but
''' the code table does not hold yet, each with a new code as "code,name". The items moved into
''' lstSelect are what the caller inserts after OK.
''' </summary>
Public Class frmCSB_IMP
    ''' <summary>
    ''' Chooses the code table to fill: 商品类别 and 計量单位 are read from the local goods, while any other
    ''' value gets the table name 商品颜色 but no candidates.
    ''' </summary>
    Public enTypeCode As clsTCsb.tyTypeCode
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    ''' <summary>
    ''' Fills lstSource with the names the goods use that no code of the table holds yet, and clears
    ''' lstSelect first so a reopened dialog starts with nothing chosen.
    ''' </summary>
    Private Sub frmCSB_IMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstSource.Items.Clear()
        lstSelect.Items.Clear()
        Try
            Dim strTypeName As String = GetTypeName()
            lblType.Text = strTypeName
            Dim hsExist As New Hashtable
            ' The existing names are the values of the returned Hashtable, so ContainsValue below
            ' needs an exact match: a stored 箱 hides a used 箱, but 箱子 is still offered.
            hsExist = sBiz.sSpxxMod.sCsb.GetCsbParaNameList(strTypeName, hsExist)
            For Each strName As String In GetUsedNames()
                If Not hsExist.ContainsValue(strName) Then
                    ' GetCZID is called once for each offered name, and the comma joins code and
                    ' name; GetUsedNames removes commas from names, so each entry holds exactly
                    ' one comma.
                    lstSource.Items.Add(sBiz.sComm.GetCZID("CSM") & "," & strName)
                End If
            Next
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
        ' Runs after the Try as well, so the counts appear even when reading failed and the lists
        ' stayed empty.
        ShowHelp()
    End Sub

    Private Function GetTypeName() As String
        Select Case enTypeCode
            Case clsTCsb.tyTypeCode.商品类别 : Return "商品类别"
            Case clsTCsb.tyTypeCode.计量单位 : Return "计量单位"
            Case Else : Return "商品颜色"
        End Select
    End Function

    ''' <summary>The distinct categories or units of the local goods (names without commas).</summary>
    Private Function GetUsedNames() As List(Of String)
        Dim lst As New List(Of String)
        Dim strCol As String
        Dim ds As DataSet
        ' Both sources deliver the goods as table 商品信息, and only the column read differs; for
        ' units the query itself already leaves out rows with an empty unit.
        If enTypeCode = clsTCsb.tyTypeCode.商品类别 Then
            strCol = "所属类别"
            ds = sBiz.sSpxxMod.sSpxx.GetLocalSpxxSplbCount(New DataSet, "")
        ElseIf enTypeCode = clsTCsb.tyTypeCode.计量单位 Then
            strCol = "商品单位"
            ds = sBiz.sSpxxMod.sSpxx.GetQryLocalSpxx(New dsSpxx, "商品单位<>''")
        Else
            Return lst
        End If
        If IsNothing(ds) OrElse Not ds.Tables.Contains("商品信息") Then Return lst
        For Each row As DataRow In ds.Tables("商品信息").Rows
            If row.IsNull(strCol) Then Continue For
            ' Trims and removes commas before the duplicate test: " 箱 " and "箱" count as one name,
            ' "a,b" becomes "ab", and a name made only of spaces or commas is skipped.
            Dim strName As String = row(strCol).ToString.Trim.Replace(",", "")
            If strName <> "" AndAlso Not lst.Contains(strName) Then lst.Add(strName)
        Next
        lst.Sort()
        Return lst
    End Function

    Private Sub ShowHelp()
        lblHelp.Text = "可导入:" & lstSource.Items.Count & "项,已选择:" & lstSelect.Items.Count & "项"
    End Sub

    ''' <summary>
    ''' Collects the items first and moves them afterwards, because removing from Items while
    ''' enumerating Items or SelectedItems would break the loop; moved items go to the end of the
    ''' target list, not back to their old place.
    ''' </summary>
    Private Sub MoveItems(ByVal lstFrom As ListBox, ByVal lstTo As ListBox, ByVal bAll As Boolean)
        Dim lstMove As New List(Of Object)
        If bAll Then
            For Each o As Object In lstFrom.Items
                lstMove.Add(o)
            Next
        Else
            For Each o As Object In lstFrom.SelectedItems
                lstMove.Add(o)
            Next
        End If
        For Each o As Object In lstMove
            lstFrom.Items.Remove(o)
            lstTo.Items.Add(o)
        Next
        ShowHelp()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        MoveItems(lstSource, lstSelect, False)
    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        MoveItems(lstSource, lstSelect, True)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        MoveItems(lstSelect, lstSource, False)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        MoveItems(lstSelect, lstSource, True)
    End Sub

    Private Sub lstSource_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSource.DoubleClick
        MoveItems(lstSource, lstSelect, False)
    End Sub

    Private Sub lstSelect_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelect.DoubleClick
        MoveItems(lstSelect, lstSource, False)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK needs at least one chosen item; setting DialogResult closes the modal dialog.
        If lstSelect.Items.Count = 0 Then
            MsgBox("请选择要导入的项目", MsgBoxStyle.Information, "提示信息")
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
