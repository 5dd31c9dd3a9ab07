Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 商品、POS销售、库存损溢、采购进货: the goods members of the business object, over the
    ''' library objects in sSpxxMod. New SQL here takes its values as parameters (bizLocalFill /
    ''' bizLocalExecute on the local connection).
    ''' </summary>
    Partial Public Class clsTBizSpxx

#Region "本地参数化查询"
        ''' <summary>
        ''' Fills strTable of dsIn (emptied first) from a parameterised query on the local database;
        ''' constraints are not enforced, so partial column lists fill typed tables. Returns the rows.
        ''' </summary>
        Private Function bizLocalFill(ByVal dsIn As DataSet, ByVal strTable As String, ByVal strSql As String, ByVal ParamArray paras() As SqlParameter) As Integer
            ' Setting EnforceConstraints to False stays in effect on dsIn after this returns, so
            ' later fills into the same dataset also skip key and not-null checks.
            dsIn.EnforceConstraints = False
            ' Fill appends to an existing table. Clearing first means each call shows only the
            ' latest query's rows. A table that does not exist yet is created by Fill under
            ' strTable.
            If dsIn.Tables.Contains(strTable) Then dsIn.Tables(strTable).Clear()
            ' Each call opens and disposes its own connection on strLocalConn, so no connection is
            ' held between calls.
            Using cnn As New SqlConnection(strLocalConn)
                Using cmd As New SqlCommand(strSql, cnn)
                    ' A SqlParameter can belong to only one command's collection at a time, so
                    ' every call must pass freshly built parameters, as bizPara makes them.
                    For Each p As SqlParameter In paras
                        cmd.Parameters.Add(p)
                    Next
                    Using da As New SqlDataAdapter(cmd)
                        ' Fill opens and closes the closed connection itself and returns the
                        ' number of rows it added to strTable.
                        Return da.Fill(dsIn, strTable)
                    End Using
                End Using
            End Using
        End Function

        ''' <summary>Runs one parameterised statement on the local database; rows affected.</summary>
        Private Function bizLocalExecute(ByVal strSql As String, ByVal ParamArray paras() As SqlParameter) As Integer
            Using cnn As New SqlConnection(strLocalConn)
                Using cmd As New SqlCommand(strSql, cnn)
                    For Each p As SqlParameter In paras
                        cmd.Parameters.Add(p)
                    Next
                    ' Unlike Fill, ExecuteNonQuery needs an already open connection.
                    cnn.Open()
                    ' For the update in bizSpxxAddSpxxToLocal this is the number of rows the WHERE
                    ' clause matched. 0 means no row had that 操作ID.
                    Return cmd.ExecuteNonQuery()
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Builds one typed parameter. Nothing becomes DBNull.Value, because a parameter left with
        ''' a null Value is treated by SqlClient as not supplied and the command fails.
        ''' </summary>
        Private Shared Function bizPara(ByVal strName As String, ByVal dbType As SqlDbType, ByVal oValue As Object) As SqlParameter
            Dim p As New SqlParameter(strName, dbType)
            If oValue Is Nothing Then
                p.Value = DBNull.Value
            Else
                p.Value = oValue
            End If
            Return p
        End Function

        ''' <summary>当前操作员(登录的VV号), "0" before a login.</summary>
        Private Function bizCurVVId() As String
            ' Reading the logged-in user info can throw before login completes. The error is
            ' traced and the plain id below is used instead.
            Try
                ' The logged-in user's VV_ID takes precedence over the stored gVVUserID string.
                If sUserMod.gVvUserInfo IsNot Nothing Then Return sUserMod.gVvUserInfo.VV_ID.ToString
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
            ' With neither source set, "0" is used, so 操作员 columns and log entries never get an
            ' empty operator.
            If String.IsNullOrEmpty(sUserMod.gVVUserID) Then Return "0"
            Return sUserMod.gVVUserID
        End Function

        ''' <summary>Decrypts 商品名称 of every row (plain names stay as they are).</summary>
        Private Sub bizDecryptSpmc(ByVal dtIn As DataTable)
            ' Tables without a 商品名称 column, or a missing table, are left untouched.
            If dtIn Is Nothing OrElse Not dtIn.Columns.Contains("商品名称") Then Return
            For Each row As DataRow In dtIn.Rows
                ' Deleted rows cannot be read without throwing, and null names have nothing to
                ' decrypt, so both are skipped.
                If row.RowState <> DataRowState.Deleted AndAlso Not row.IsNull("商品名称") Then
                    row("商品名称") = sEncry.DecryptString(CStr(row("商品名称")))
                End If
            Next
            ' AcceptChanges marks the decrypted values as original. The table then looks
            ' unchanged, as it did right after the fill, instead of carrying every name as a
            ' pending edit.
            dtIn.AcceptChanges()
        End Sub

        ''' <summary>
        ''' Parses trimmed text with the current culture and falls back to dDefault for Nothing or
        ''' non-numbers. For example, " 12.5 " gives 12.5, and "abc" with default 0 gives 0.
        ''' </summary>
        Private Shared Function bizToDec(ByVal strIn As String, ByVal dDefault As Decimal) As Decimal
            Dim d As Decimal
            If strIn IsNot Nothing AndAlso Decimal.TryParse(strIn.Trim, d) Then Return d
            Return dDefault
        End Function
#End Region

#Region "代码表"
        ''' <summary>
        ''' Fills the combo with the names of one code type of 参数表 (商品类别, 计量单位, 商品颜色 ...),
        ''' in code order, keeping the current text when it is still offered (or when the combo is
        ''' editable).
        ''' </summary>
        Public Sub bizSpxxGetComboBoxByCsb(ByVal cbxIn As ComboBox, ByVal strTypeName As String)
            Try
                ' The text is saved before Items.Clear wipes the selection, so it can be restored
                ' at the end.
                Dim strText As String = cbxIn.Text
                Dim hs As New Hashtable
                ' The returned table is used with keys as codes and values as display names.
                hs = sSpxxMod.sCsb.GetCsbParaNameList(strTypeName, hs)
                Dim lstCode As New List(Of String)
                For Each o As Object In hs.Keys
                    lstCode.Add(CStr(o))
                Next
                ' Hashtable order is unspecified, so codes are sorted ordinally to give a stable
                ' order. Ordinal order puts "10" before "2".
                lstCode.Sort(StringComparer.Ordinal)
                cbxIn.BeginUpdate()
                cbxIn.Items.Clear()
                For Each strCode As String In lstCode
                    Dim strName As String = CStr(hs(strCode))
                    ' Two codes with the same name show up once, at the position of the lower
                    ' code.
                    If Not cbxIn.Items.Contains(strName) Then cbxIn.Items.Add(strName)
                Next
                cbxIn.EndUpdate()
                ' If the old text is still a listed name it is selected again. Otherwise it can
                ' only be put back when the combo accepts free text, since a DropDownList cannot
                ' show text that is not in its items.
                If cbxIn.Items.Contains(strText) Then
                    cbxIn.SelectedItem = strText
                ElseIf cbxIn.DropDownStyle <> ComboBoxStyle.DropDownList Then
                    cbxIn.Text = strText
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub
#End Region

#Region "商品类别统计"
        ''' <summary>Category → goods count (categories with goods, then the 商品类别 codes without).</summary>
        Private Function bizGetSplbCounts(ByRef iOther As Integer) As SortedDictionary(Of String, Integer)
            ' An ordinal comparer makes the tree and the checklist list categories in ordinal
            ' order of their names.
            Dim dic As New SortedDictionary(Of String, Integer)(StringComparer.Ordinal)
            Dim ds As New DataSet
            ' Column 0 of each returned row is read as the category and column 1 as its goods
            ' count.
            ds = sSpxxMod.sSpxx.GetLocalSpxxSplbCount(ds, "")
            If ds IsNot Nothing AndAlso ds.Tables.Contains("商品信息") Then
                For Each row As DataRow In ds.Tables("商品信息").Rows
                    ' Null categories are skipped and names are trimmed. If two rows trim to the
                    ' same name, the later count overwrites the earlier one instead of adding to
                    ' it.
                    If Not row.IsNull(0) Then dic(CStr(row(0)).Trim) = CInt(row(1))
                Next
            End If
            Try
                Dim hs As New Hashtable
                ' Categories defined in 参数表 but holding no goods are added with 0, so they still
                ' appear in the lists.
                hs = sSpxxMod.sCsb.GetCsbParaNameList("商品类别", hs)
                For Each o As Object In hs.Values
                    Dim strName As String = CStr(o).Trim
                    ' An existing count is never replaced by 0, and blank names are ignored.
                    If strName <> "" AndAlso Not dic.ContainsKey(strName) Then dic(strName) = 0
                Next
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
            ' iOther counts goods whose 所属类别 is null or empty. It is filled into the fresh
            ' dsOther, so Tables(0) is that single-count table.
            iOther = 0
            Dim dsOther As New DataSet
            bizLocalFill(dsOther, "商品信息", "select count(1) from 商品信息 where 所属类别 is null or 所属类别=''")
            ' An empty or null result leaves iOther at 0.
            If dsOther.Tables(0).Rows.Count > 0 AndAlso Not dsOther.Tables(0).Rows(0).IsNull(0) Then iOther = CInt(dsOther.Tables(0).Rows(0)(0))
            Return dic
        End Function

        ''' <summary>
        ''' 商品类别树: root "所有类别(n)" with one node per category "名称(n)" (Name = the category) and
        ''' "其它(n)" for goods without one; the node selected before is selected again.
        ''' </summary>
        Public Sub bizSpxxGetLocalSplbSumToTreeView(ByVal tvIn As TreeView)
            Try
                Dim strSelected As String = ""
                ' The node's Name (the category, 所有类别 or 其它), not its counted text, is remembered,
                ' because the text changes when the counts change.
                If tvIn.SelectedNode IsNot Nothing Then strSelected = tvIn.SelectedNode.Name
                Dim iOther As Integer
                Dim dic As SortedDictionary(Of String, Integer) = bizGetSplbCounts(iOther)
                ' The root total is the uncategorised count plus every category count. For
                ' example, 饮料 3, 零食 0 and 2 without a category give 所有类别(5).
                Dim iTotal As Integer = iOther
                For Each kv As KeyValuePair(Of String, Integer) In dic
                    iTotal += kv.Value
                Next
                tvIn.BeginUpdate()
                tvIn.Nodes.Clear()
                ' Add(key, text) makes Name the bare category. Callers such as
                ' bizSpxxGetSpxxFilterByTreeNode receive the name without the "(n)" suffix, and
                ' Find below can match it.
                Dim nodeRoot As TreeNode = tvIn.Nodes.Add("所有类别", "所有类别(" & iTotal & ")")
                For Each kv As KeyValuePair(Of String, Integer) In dic
                    nodeRoot.Nodes.Add(kv.Key, kv.Key & "(" & kv.Value & ")")
                Next
                ' 其它 is always added last, after the sorted categories.
                nodeRoot.Nodes.Add("其它", "其它(" & iOther & ")")
                nodeRoot.Expand()
                tvIn.EndUpdate()
                If strSelected <> "" Then
                    ' The search covers all levels, and the first node with that Name is selected.
                    ' Nothing is selected if the category no longer exists.
                    Dim found() As TreeNode = tvIn.Nodes.Find(strSelected, True)
                    If found.Length > 0 Then tvIn.SelectedNode = found(0)
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>本地商品类别及数量 "名称(n)"; categories checked before stay checked.</summary>
        Public Sub bizSpxxGetLocalSplbSumToCheckListBox(ByVal cklIn As CheckedListBox)
            Try
                Dim lstChecked As New List(Of String)
                For Each o As Object In cklIn.CheckedItems
                    Dim s As String = CStr(o)
                    ' The "(n)" suffix is cut at the first "(" to get the bare name back: "饮料(12)"
                    ' gives "饮料". A name starting with "(" is kept whole because IndexOf must be
                    ' above 0.
                    If s.IndexOf("(") > 0 Then s = s.Substring(0, s.IndexOf("("))
                    lstChecked.Add(s)
                Next
                Dim iOther As Integer
                Dim dic As SortedDictionary(Of String, Integer) = bizGetSplbCounts(iOther)
                cklIn.BeginUpdate()
                cklIn.Items.Clear()
                For Each kv As KeyValuePair(Of String, Integer) In dic
                    ' Only real categories are listed, without the 其它 entry. An item is checked
                    ' again when its bare name was checked before the refresh.
                    cklIn.Items.Add(kv.Key & "(" & kv.Value & ")", lstChecked.Contains(kv.Key))
                Next
                cklIn.EndUpdate()
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub
#End Region

#Region "商品信息"
        ''' <summary>
        ''' 商品信息 of one category node: "" or 所有类别 gives all goods, 其它 the goods without a
        ''' category (first 500, by barcode).
        ''' </summary>
        Public Sub bizSpxxGetSpxxFilterByTreeNode(ByVal strNode As String, ByVal dsSpxxIn As libSpxx.dsSpxx)
            Try
                ' Every branch is capped at the first 500 goods in barcode order.
                Dim strSql As String = "select top 500 * from 商品信息"
                ' A null node is treated like the root and loads all goods.
                If strNode Is Nothing Then strNode = ""
                strNode = strNode.Trim
                If strNode = "" OrElse strNode = "所有类别" Then
                    bizLocalFill(dsSpxxIn, "商品信息", strSql & " order by 商品条码")
                ElseIf strNode = "其它" Then
                    bizLocalFill(dsSpxxIn, "商品信息", strSql & " where 所属类别 is null or 所属类别='' order by 商品条码")
                Else
                    ' The category name is passed as a parameter and must equal 所属类别 exactly.
                    bizLocalFill(dsSpxxIn, "商品信息", strSql & " where 所属类别=@splb order by 商品条码",
                                 bizPara("@splb", SqlDbType.VarChar, strNode))
                End If
                ' Names are stored encrypted, so they are decrypted after every fill before the
                ' grid shows them.
                bizDecryptSpmc(dsSpxxIn.商品信息)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 商品信息 by keyword: barcode (ending with it), short code or name (containing it, plain or
        ''' encrypted). Nothing found asks the screen to open the goods entry with that barcode.
        ''' </summary>
        Public Function bizSpxxGetSpxxFilterByKeyword(ByVal strKey As String, ByVal dsSpxxIn As libSpxx.dsSpxx) As clsTResult.rltSpxxBdjg
            Dim rlt As New clsTResult.rltSpxxBdjg
            Try
                If strKey Is Nothing Then strKey = ""
                strKey = strKey.Trim
                ' The barcode only has to end with the key, so "1234" matches "6901234". The short
                ' code and the plain name match anywhere. Encrypted names cannot be searched by
                ' substring, so the encrypted key is compared by equality. An empty key makes the
                ' LIKE patterns "%" and "%%", which return the first 500 goods.
                Dim iCount As Integer = bizLocalFill(dsSpxxIn, "商品信息",
                    "select top 500 * from 商品信息 where 商品条码 like @tm or 商品简码 like @key or 商品名称 like @key or 商品名称=@enc order by 商品条码",
                    bizPara("@tm", SqlDbType.VarChar, "%" & strKey),
                    bizPara("@key", SqlDbType.NVarChar, "%" & strKey & "%"),
                    bizPara("@enc", SqlDbType.VarChar, sEncry.EncryptString(strKey)))
                bizDecryptSpmc(dsSpxxIn.商品信息)
                rlt.iReturn = iCount
                ' The add-goods prompt is only raised for a non-empty key that matched nothing.
                rlt.bShowAddSpxx = (iCount = 0 AndAlso strKey <> "")
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                ' On error iReturn is -1 and bShowAddSpxx stays at its default.
                rlt.iReturn = -1
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' Deletes the selected goods (the current row when none is selected) from 商品信息 and from
        ''' the list; several rows are confirmed once first.
        ''' </summary>
        Public Function bizSpxxDeleteSpxxRows(ByVal dgvIn As DataGridView, ByVal dsSpxxIn As libSpxx.dsSpxx) As Integer
            Dim iDeleted As Integer = 0
            Try
                ' The selected rows are copied into a list first, because deleting bound rows
                ' changes the grid's SelectedRows while the loop runs.
                Dim lstRows As New List(Of DataGridViewRow)
                For Each r As DataGridViewRow In dgvIn.SelectedRows
                    lstRows.Add(r)
                Next
                ' With no selection, the row holding the current cell is used.
                If lstRows.Count = 0 AndAlso dgvIn.CurrentRow IsNot Nothing Then lstRows.Add(dgvIn.CurrentRow)
                If lstRows.Count = 0 Then Return 0
                ' Only multiple rows ask for confirmation. A single row is deleted straight away.
                If lstRows.Count > 1 Then
                    If MsgBox("已选中" & lstRows.Count & "条商品信息,确认删除?", MsgBoxStyle.YesNo, "商品信息") <> MsgBoxResult.Yes Then Return 0
                End If
                ' The operator id is fetched once for all log entries.
                Dim strVVId As String = bizCurVVId()
                For Each r As DataGridViewRow In lstRows
                    Dim drv As DataRowView = TryCast(r.DataBoundItem, DataRowView)
                    ' Grid rows not bound to a DataRowView, such as the new-row placeholder, are
                    ' skipped.
                    If drv Is Nothing Then Continue For
                    Dim row As DataRow = drv.Row
                    Dim strCzid As String = CStr(row("操作ID"))
                    Dim strSpmc As String = row("商品名称").ToString
                    ' The database delete comes first. Only when it reports rows deleted is the
                    ' row removed from the list, counted and logged.
                    If sSpxxMod.sSpxx.DeleteLocalSpxxByCzid(strCzid) > 0 Then
                        row.Delete()
                        iDeleted += 1
                        sLog.AddLog("删除商品信息:" & strSpmc & "(" & strCzid & ")", strVVId, "")
                    End If
                Next
                ' AcceptChanges drops the deleted rows from the table for good, so they do not
                ' linger as pending deletions.
                dsSpxxIn.商品信息.AcceptChanges()
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
            Return iDeleted
        End Function

        ''' <summary>
        ''' Saves the goods entry form: checks the inputs, then adds a new 商品信息 row (returned in
        ''' growSpxxInsert) or, with growSpxx set, updates that row in the database and in place.
        ''' </summary>
        Public Function bizSpxxAddSpxxToLocal(ByVal growSpxx As libSpxx.dsSpxx.商品信息Row, ByRef growSpxxInsert As libSpxx.dsSpxx.商品信息Row,
                                              ByVal strSptm As String, ByVal strSpmc As String, ByVal strSplb As String, ByVal strSpjm As String,
                                              ByVal strSpgg As String, ByVal strSpdw As String, ByVal strCksj As String, ByVal strSpys As String,
                                              ByVal strSccs As String, ByVal bNotJf As Boolean, ByVal strKcxx As String) As clsTResult.rltCommon
            Dim rlt As New clsTResult.rltCommon
            Try
                ' Spaces are removed anywhere in the barcode, so "690 123" becomes "690123".
                strSptm = strSptm.Replace(" ", "").Trim
                strSpmc = strSpmc.Trim
                Dim dSj As Decimal = 0
                Dim iKcxx As Integer = 0
                If strSptm = "" Then
                    ' Failed input checks return -1 with the message for the screen.
                    rlt.iReturn = -1 : rlt.strReturn = "商品条码不能为空" : Return rlt
                End If
                If strSpmc = "" Then
                    rlt.iReturn = -1 : rlt.strReturn = "商品名称不能为空" : Return rlt
                End If
                ' An empty price is allowed and stays 0. Only non-numeric text is rejected.
                If strCksj.Trim <> "" AndAlso Not Decimal.TryParse(strCksj.Trim, dSj) Then
                    rlt.iReturn = -1 : rlt.strReturn = "参考售价不是数字" : Return rlt
                End If
                ' An empty stock minimum stays 0. Decimals such as "2.5" are rejected, because
                ' Integer.TryParse accepts whole numbers only.
                If strKcxx.Trim <> "" AndAlso Not Integer.TryParse(strKcxx.Trim, iKcxx) Then
                    rlt.iReturn = -1 : rlt.strReturn = "库存下限不是整数" : Return rlt
                End If
                ' A blank short code is built from the name with clsTChn.GetPyAbbr.
                If strSpjm.Trim = "" Then strSpjm = PCLASS_C001.pub.clsTChn.GetPyAbbr(strSpmc)
                ' Short codes longer than 20 characters are cut to their first 20.
                If strSpjm.Length > 20 Then strSpjm = strSpjm.Substring(0, 20)

                ' No existing row means a new goods record. Otherwise the given row is updated.
                If growSpxx Is Nothing Then
                    If sSpxxMod.sSpxx.IsExistLocalSpxxFindByBarcode(strSptm) Then
                        ' A barcode that already exists returns 0, not -1, so the screen can tell
                        ' it apart from invalid input.
                        rlt.iReturn = 0 : rlt.strReturn = "商品条码" & strSptm & "已存在" : Return rlt
                    End If
                    ' The new row comes from a separate dsSpxx, not the caller's list. The caller
                    ' receives it through growSpxxInsert.
                    Dim ds As New libSpxx.dsSpxx
                    Dim row As libSpxx.dsSpxx.商品信息Row = ds.商品信息.New商品信息Row
                    ' Each new goods record gets a fresh 操作ID from GetCzID("311").
                    row.操作ID = sSpxxMod.sSpxx.GetCzID("311")
                    row.商品条码 = strSptm
                    row.商品名称 = strSpmc
                    row.所属类别 = strSplb
                    row.商品简码 = strSpjm
                    row.规格型号 = strSpgg
                    row.商品单位 = strSpdw
                    row.商品颜色 = strSpys
                    row.生产厂商 = strSccs
                    row.预设售价 = dSj
                    ' New goods start with purchase price 0 and stock 0, are active, not on
                    ' special offer, and not marked deleted.
                    row.预设进价 = 0
                    row.库存下限 = iKcxx
                    row.商品库存量 = 0
                    row.是否不积分 = bNotJf
                    row.是否使用 = True
                    row.是否特价 = False
                    row.删除标志 = 0
                    row.操作员 = bizCurVVId()
                    row.操作时间 = Now
                    ' The row is added to its table and handed back only after the insert reports
                    ' success, so a failed save leaves growSpxxInsert unchanged.
                    If sSpxxMod.sSpxx.InsertLocalSpxxByRow(row) > 0 Then
                        ds.商品信息.Add商品信息Row(row)
                        growSpxxInsert = row
                        rlt.iReturn = 1
                        rlt.strReturn = "保存成功:" & strSpmc
                        sLog.AddLog("添加商品信息:" & strSpmc & "(" & strSptm & ")", bizCurVVId(), "")
                    Else
                        rlt.iReturn = 0 : rlt.strReturn = "保存失败"
                    End If
                Else
                    ' The update matches on 操作ID, so it can also change the barcode. Every value
                    ' goes in as a typed parameter built by bizPara.
                    Dim iRet As Integer = bizLocalExecute(
                        "update 商品信息 set 商品条码=@tm,商品名称=@mc,所属类别=@lb,商品简码=@jm,规格型号=@gg,商品单位=@dw," &
                        "预设售价=@sj,商品颜色=@ys,生产厂商=@cs,是否不积分=@bjf,库存下限=@kcxx where 操作ID=@czid",
                        bizPara("@tm", SqlDbType.VarChar, strSptm), bizPara("@mc", SqlDbType.VarChar, strSpmc),
                        bizPara("@lb", SqlDbType.VarChar, strSplb), bizPara("@jm", SqlDbType.VarChar, strSpjm),
                        bizPara("@gg", SqlDbType.VarChar, strSpgg), bizPara("@dw", SqlDbType.VarChar, strSpdw),
                        bizPara("@sj", SqlDbType.Money, dSj), bizPara("@ys", SqlDbType.VarChar, strSpys),
                        bizPara("@cs", SqlDbType.VarChar, strSccs), bizPara("@bjf", SqlDbType.Bit, bNotJf),
                        bizPara("@kcxx", SqlDbType.Int, iKcxx), bizPara("@czid", SqlDbType.VarChar, growSpxx.操作ID))
                    ' The caller's row is only updated when the database matched it, so the list
                    ' shows exactly what was saved. These assignments mark the row as modified in
                    ' its table.
                    If iRet > 0 Then
                        growSpxx.商品条码 = strSptm
                        growSpxx.商品名称 = strSpmc
                        growSpxx.所属类别 = strSplb
                        growSpxx.商品简码 = strSpjm
                        growSpxx.规格型号 = strSpgg
                        growSpxx.商品单位 = strSpdw
                        growSpxx.预设售价 = dSj
                        growSpxx.商品颜色 = strSpys
                        growSpxx.生产厂商 = strSccs
                        growSpxx.是否不积分 = bNotJf
                        growSpxx.库存下限 = iKcxx
                        rlt.iReturn = iRet
                        rlt.strReturn = "修改成功:" & strSpmc
                        sLog.AddLog("修改商品信息:" & strSpmc & "(" & strSptm & ")", bizCurVVId(), "")
                    Else
                        ' iReturn 0 here means the WHERE clause matched no row, for example when
                        ' the goods were deleted meanwhile.
                        rlt.iReturn = 0 : rlt.strReturn = "修改失败,没有找到该商品"
                    End If
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                ' Any exception gives -1 with its message.
                rlt.iReturn = -1
                rlt.strReturn = "出错了:" & ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>一个商品的基本信息、当前库存和上次进价 (iReturn 1; 0 when the goods are unknown).</summary>
        Public Function bizSpxxGetSpxxBySpCzid(ByVal strSpCzid As String) As clsTResult.rltSpxxSpxx
            Dim rlt As New clsTResult.rltSpxxSpxx
            Try
                ' An unknown id gives no row, and the result is 0 with the text fields left empty.
                Dim row As libSpxx.dsSpxx.商品信息Row = sSpxxMod.sSpxx.GetLocalSpxxRowByCzid(strSpCzid)
                If row Is Nothing Then
                    rlt.iReturn = 0
                    Return rlt
                End If
                ' ToString on a column value turns DBNull into "", so null columns come back as
                ' empty text.
                rlt.strSptm = row("商品条码").ToString
                rlt.strSpjm = row("商品简码").ToString
                rlt.strSpmc = row("商品名称").ToString
                rlt.strCkjj = row("预设进价").ToString
                rlt.strSccs = row("生产厂商").ToString
                rlt.strSpdw = row("商品单位").ToString
                ' Current stock and the last purchase price are read from the library by goods id
                ' and returned as text.
                rlt.strKcsl = sSpxxMod.sSpxx.GetCurKcslBySpczid(strSpCzid).ToString
                rlt.strScjj = sSpxxMod.sSpxx.GetLocalSpcgLastPriceBySpCzid(strSpCzid).ToString
                rlt.iReturn = 1
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
            End Try
            Return rlt
        End Function
#End Region

#Region "商品信息导入导出(CSV)"
        ''' <summary>
        ''' These eight names form the template's header line in this order. They are also the first
        ''' candidate names when file columns are matched to fields.
        ''' </summary>
        Private Shared ReadOnly strSpxxCsvFields() As String = {"商品条码", "商品名称", "所属类别", "规格型号", "商品单位", "商品颜色", "预设进价", "预设售价"}

        ''' <summary>Asks for a file name to save under (Nothing when cancelled).</summary>
        Private Shared Function bizAskSaveCsv(ByVal strDefault As String) As String
            ' The dialog is disposed on every path. Cancelling returns Nothing.
            Using dlg As New SaveFileDialog
                dlg.Filter = "CSV文件(*.csv)|*.csv"
                dlg.FileName = strDefault
                If dlg.ShowDialog = DialogResult.OK Then Return dlg.FileName
            End Using
            Return Nothing
        End Function

        ''' <summary>Writes lines as a CSV file (UTF-8 with BOM, which Excel reads).</summary>
        Private Shared Sub bizWriteCsv(ByVal strFile As String, ByVal lstLines As List(Of String()))
            ' False overwrites any existing file. UTF8Encoding(True) writes the byte-order mark.
            Using sw As New IO.StreamWriter(strFile, False, New Text.UTF8Encoding(True))
                For Each fields() As String In lstLines
                    Dim lst As New List(Of String)
                    For Each f As String In fields
                        If f Is Nothing Then f = ""
                        ' Fields containing a comma, quote or line break are wrapped in quotes and
                        ' their quotes doubled. For example, 5"屏 is written as "5""屏".
                        If f.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                            f = """" & f.Replace("""", """""") & """"
                        End If
                        lst.Add(f)
                    Next
                    sw.WriteLine(String.Join(",", lst.ToArray))
                Next
            End Using
        End Sub

        ''' <summary>
        ''' Reads a CSV file (UTF-8, else GBK) into a new table strTable of dsIn, replacing its tables:
        ''' the first line names the columns. Returns the data rows.
        ''' </summary>
        Private Shared Function bizReadCsv(ByVal strFile As String, ByVal dsIn As DataSet, ByVal strTable As String) As Integer
            ' The raw bytes are read once, so they can be decoded a second time if UTF-8 fails.
            Dim bytes() As Byte = IO.File.ReadAllBytes(strFile)
            Dim strText As String
            Try
                ' With throwOnInvalidBytes set, bytes that are not valid UTF-8 throw instead of
                ' turning into replacement characters. That is how GBK files are detected.
                strText = New Text.UTF8Encoding(False, True).GetString(bytes)
            Catch ex As Text.DecoderFallbackException
                strText = Text.Encoding.GetEncoding(936).GetString(bytes)
            End Try
            ' GetString keeps a leading U+FEFF. It is removed so the first header name does not
            ' start with it.
            If strText.Length > 0 AndAlso strText(0) = ChrW(&HFEFF) Then strText = strText.Substring(1)
            Dim dt As New DataTable(strTable)
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(New IO.StringReader(strText))
                parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                parser.SetDelimiters(",")
                ' Quoted fields keep their embedded commas and doubled quotes, matching what
                ' bizWriteCsv writes.
                parser.HasFieldsEnclosedInQuotes = True
                Dim bHeader As Boolean = True
                While Not parser.EndOfData
                    Dim fields() As String = parser.ReadFields()
                    ' A null field array is skipped without using up the header line.
                    If fields Is Nothing Then Continue While
                    If bHeader Then
                        For i As Integer = 0 To fields.Length - 1
                            Dim strCol As String = fields(i).Trim
                            ' Blank or repeated header names become 列 plus the 1-based position.
                            ' For example, "条码,,条码" gives 条码, 列2, 列3.
                            If strCol = "" OrElse dt.Columns.Contains(strCol) Then strCol = "列" & (i + 1)
                            dt.Columns.Add(strCol, GetType(String))
                        Next
                        bHeader = False
                    Else
                        ' A data line that reads as a single empty field is skipped, so trailing
                        ' empty lines add no rows.
                        If fields.Length = 1 AndAlso fields(0).Trim = "" Then Continue While
                        Dim row As DataRow = dt.NewRow
                        ' Fields beyond the header's columns are dropped, and missing trailing
                        ' fields stay null. Every value is trimmed.
                        For i As Integer = 0 To Math.Min(fields.Length, dt.Columns.Count) - 1
                            row(i) = fields(i).Trim
                        Next
                        dt.Rows.Add(row)
                    End If
                End While
            End Using
            ' All tables of dsIn are replaced, so the file's table is always Tables(0), the table
            ' bizShowCsvFields and bizSpxxImportSpxxIntoDb read.
            dsIn.Tables.Clear()
            dsIn.Tables.Add(dt)
            Return dt.Rows.Count
        End Function

        ''' <summary>
        ''' Fills the column-mapping combos with "" and the columns of the loaded file, preselecting
        ''' the column whose name fits each field.
        ''' </summary>
        Private Shared Sub bizShowCsvFields(ByVal dsIn As DataSet, ByVal cbxIn As ComboBox, ByVal ParamArray strNames() As String)
            cbxIn.Items.Clear()
            ' The empty first item means the field is not mapped.
            cbxIn.Items.Add("")
            Dim strMatch As String = ""
            If dsIn.Tables.Count > 0 Then
                For Each col As DataColumn In dsIn.Tables(0).Columns
                    cbxIn.Items.Add(col.ColumnName)
                    ' The first file column, in file order, whose name is in the candidate list
                    ' wins. If a file has 条码 before 商品条码, 条码 is chosen for the barcode.
                    If strMatch = "" AndAlso Array.IndexOf(strNames, col.ColumnName) >= 0 Then strMatch = col.ColumnName
                Next
            End If
            ' Without a match the empty item is selected, so the field starts unmapped.
            cbxIn.SelectedItem = strMatch
        End Sub

        ''' <summary>The mapped column's text of a row ("" when the combo maps nothing).</summary>
        Private Shared Function bizCsvValue(ByVal row As DataRow, ByVal cbxIn As ComboBox) As String
            Dim strCol As String = ""
            ' When nothing is selected, the typed text is used, so a column name typed into an
            ' editable combo also works.
            If cbxIn.SelectedItem IsNot Nothing Then strCol = CStr(cbxIn.SelectedItem) Else strCol = cbxIn.Text
            ' Unmapped fields, column names the file lacks, and null cells all read as "".
            If strCol = "" OrElse Not row.Table.Columns.Contains(strCol) OrElse row.IsNull(strCol) Then Return ""
            Return CStr(row(strCol)).Trim
        End Function

        ''' <summary>An import template: the header line alone, in a file the user picks when none is given (Nothing when cancelled or failed).</summary>
        Private Function bizCsvTemplate(ByVal strFile As String, ByVal strDefault As String, ByVal strFields() As String, ByVal strTitle As String) As String
            Try
                ' Without a given file name the save dialog asks for one. Cancelling it ends here
                ' with Nothing.
                If String.IsNullOrEmpty(strFile) Then strFile = bizAskSaveCsv(strDefault)
                If String.IsNullOrEmpty(strFile) Then Return Nothing
                Dim lst As New List(Of String())
                ' The template holds only the header line, with no data rows.
                lst.Add(strFields)
                bizWriteCsv(strFile, lst)
                Return strFile
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                ' Write errors are traced and shown under strTitle, and the caller gets Nothing.
                MsgBox("导出模板出错:" & ex.Message, MsgBoxStyle.Exclamation, strTitle)
                Return Nothing
            End Try
        End Function

        ''' <summary>Reads an import CSV into table strTable of dsIn; a missing file name opens the file dialog and is handed back.</summary>
        Private Function bizCsvOpen(ByRef strFile As String, ByVal dsIn As DataSet, ByVal strTable As String, ByVal strTitle As String) As Integer
            Try
                ' An empty or nonexistent path opens the file dialog. Cancelling returns 0, the
                ' same as a file with no data rows.
                If String.IsNullOrEmpty(strFile) OrElse Not IO.File.Exists(strFile) Then
                    Using dlg As New OpenFileDialog
                        dlg.Filter = "CSV文件(*.csv)|*.csv|所有文件(*.*)|*.*"
                        If dlg.ShowDialog <> DialogResult.OK Then Return 0
                        ' The chosen file name goes back to the caller through the ByRef
                        ' parameter.
                        strFile = dlg.FileName
                    End Using
                End If
                Return bizReadCsv(strFile, dsIn, strTable)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                MsgBox("读取文件出错:" & ex.Message, MsgBoxStyle.Exclamation, strTitle)
                ' Read errors return -1 after the message, so callers can tell them apart from a
                ' cancel.
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' Appends one line to the import log box. A missing box is ignored, so the import also
        ''' runs without one.
        ''' </summary>
        Private Shared Sub bizLogLine(ByVal rtbIn As RichTextBox, ByVal strLine As String)
            If rtbIn IsNot Nothing Then rtbIn.AppendText(strLine & vbCrLf)
        End Sub

        ''' <summary>
        ''' 导出商品信息导入模板: a CSV with the header line of the import columns. Without a file name
        ''' the user picks one; returns the file written (Nothing when cancelled or failed).
        ''' </summary>
        Public Function bizSpxxExportSpxxMbForCsv(Optional ByVal strFile As String = "") As String
            Return bizCsvTemplate(strFile, "商品信息导入模板.csv", strSpxxCsvFields, "商品信息")
        End Function

        ''' <summary>
        ''' 读取要导入的商品CSV into dsIn (its tables are replaced by the file's). A missing file name
        ''' opens the file dialog and hands the chosen name back. Returns the rows read.
        ''' </summary>
        Public Function bizSpxxImportSpxxFromCsv(ByRef strFile As String, ByVal dsIn As DataSet) As Integer
            ' The file is loaded into a table named 商品信息, which becomes the only table of dsIn.
            Return bizCsvOpen(strFile, dsIn, "商品信息", "商品信息")
        End Function

        ''' <summary>字段对应: fills the eight mapping combos from the loaded file's columns.</summary>
        Public Sub bizSpxxImportSpxxShowFields(ByVal dsIn As DataSet, ByVal cbxSptm As ComboBox, ByVal cbxSpdw As ComboBox, ByVal cbxSpgg As ComboBox,
                                               ByVal cbxSpjj As ComboBox, ByVal cbxSplb As ComboBox, ByVal cbxSpmc As ComboBox,
                                               ByVal cbxSpsj As ComboBox, ByVal cbxSpys As ComboBox)
            ' Each field lists its candidate column names, preferring the exact field name first,
            ' then common alternatives.
            bizShowCsvFields(dsIn, cbxSptm, "商品条码", "条码")
            bizShowCsvFields(dsIn, cbxSpdw, "商品单位", "计量单位", "单位")
            bizShowCsvFields(dsIn, cbxSpgg, "规格型号", "商品规格", "规格")
            bizShowCsvFields(dsIn, cbxSpjj, "预设进价", "参考进价", "进价")
            bizShowCsvFields(dsIn, cbxSplb, "所属类别", "商品类别", "类别")
            bizShowCsvFields(dsIn, cbxSpmc, "商品名称", "名称", "品名")
            bizShowCsvFields(dsIn, cbxSpsj, "预设售价", "参考售价", "售价")
            bizShowCsvFields(dsIn, cbxSpys, "商品颜色", "颜色")
        End Sub

        ''' <summary>
        ''' 数据入库: adds one 商品信息 row per file row through the column mapping. Rows without barcode
        ''' or name, and barcodes already in the database, are skipped; every row is logged and the
        ''' progress bar follows. Returns the rows added.
        ''' </summary>
        Public Function bizSpxxImportSpxxIntoDb(ByVal dsIn As DataSet, ByVal pbIn As ToolStripProgressBar, ByVal rtbIn As RichTextBox,
                                                ByVal cbxSptm As ComboBox, ByVal cbxSpdw As ComboBox, ByVal cbxSpgg As ComboBox,
                                                ByVal cbxSpjj As ComboBox, ByVal cbxSplb As ComboBox, ByVal cbxSpmc As ComboBox,
                                                ByVal cbxSpsj As ComboBox, ByVal cbxSpys As ComboBox) As Integer
            Dim iAdded As Integer = 0
            Dim iSkipped As Integer = 0
            Try
                ' bizSpxxImportSpxxFromCsv must have loaded a file first, otherwise there is no
                ' table to import.
                If dsIn Is Nothing OrElse dsIn.Tables.Count = 0 Then
                    bizLogLine(rtbIn, "请先选择导入文件")
                    Return 0
                End If
                Dim dt As DataTable = dsIn.Tables(0)
                If pbIn IsNot Nothing Then
                    pbIn.Minimum = 0
                    ' The maximum is at least 1, so an empty file still gives the progress bar a
                    ' valid range.
                    pbIn.Maximum = Math.Max(dt.Rows.Count, 1)
                    pbIn.Value = 0
                End If
                Dim strVVId As String = bizCurVVId()
                ' dsNew only supplies typed rows. They are created from its table but never added
                ' to it, so only the database receives them.
                Dim dsNew As New libSpxx.dsSpxx
                Dim iLine As Integer = 0
                For Each rowIn As DataRow In dt.Rows
                    ' iLine counts data rows from 1 without the header, so 第1行 in the log is the
                    ' file's second line.
                    iLine += 1
                    ' Spaces are removed from barcodes as in the entry form, so imported and typed
                    ' barcodes compare alike.
                    Dim strSptm As String = bizCsvValue(rowIn, cbxSptm).Replace(" ", "")
                    Dim strSpmc As String = bizCsvValue(rowIn, cbxSpmc)
                    If strSptm = "" OrElse strSpmc = "" Then
                        bizLogLine(rtbIn, "第" & iLine & "行: 商品条码或商品名称为空,跳过")
                        iSkipped += 1
                    ElseIf sSpxxMod.sSpxx.IsExistLocalSpxxFindByBarcode(strSptm) Then
                        bizLogLine(rtbIn, "第" & iLine & "行: 商品条码" & strSptm & "已存在,跳过")
                        iSkipped += 1
                    Else
                        Dim row As libSpxx.dsSpxx.商品信息Row = dsNew.商品信息.New商品信息Row
                        row.操作ID = sSpxxMod.sSpxx.GetCzID("311")
                        row.商品条码 = strSptm
                        row.商品名称 = strSpmc
                        row.所属类别 = bizCsvValue(rowIn, cbxSplb)
                        row.规格型号 = bizCsvValue(rowIn, cbxSpgg)
                        row.商品单位 = bizCsvValue(rowIn, cbxSpdw)
                        row.商品颜色 = bizCsvValue(rowIn, cbxSpys)
                        ' Prices that are empty or not numbers become 0 instead of failing the
                        ' row.
                        row.预设进价 = bizToDec(bizCsvValue(rowIn, cbxSpjj), 0)
                        row.预设售价 = bizToDec(bizCsvValue(rowIn, cbxSpsj), 0)
                        row.生产厂商 = ""
                        row.库存下限 = 0
                        row.商品库存量 = 0
                        row.是否不积分 = False
                        row.是否使用 = True
                        row.是否特价 = False
                        row.删除标志 = 0
                        row.操作员 = strVVId
                        row.操作时间 = Now
                        ' A failed insert counts as skipped and is logged with its line number.
                        If sSpxxMod.sSpxx.InsertLocalSpxxByRow(row) > 0 Then
                            iAdded += 1
                            bizLogLine(rtbIn, "第" & iLine & "行: " & strSptm & " " & strSpmc & " 导入成功")
                        Else
                            iSkipped += 1
                            bizLogLine(rtbIn, "第" & iLine & "行: " & strSptm & " 导入失败")
                        End If
                    End If
                    ' The bar is clamped to its maximum on every row, whatever path the row took.
                    If pbIn IsNot Nothing Then pbIn.Value = Math.Min(iLine, pbIn.Maximum)
                Next
                bizLogLine(rtbIn, "导入完成: 成功" & iAdded & "条, 跳过" & iSkipped & "条")
                ' One operation log entry records the total added, after all rows are done.
                sLog.AddLog("导入商品信息" & iAdded & "条", strVVId, "")
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                bizLogLine(rtbIn, "出错了:" & ex.Message)
            End Try
            ' After an exception, the count of rows added before the failure is still returned.
            Return iAdded
        End Function
#End Region

#Region "远程商品库下载"
        ''' <summary>Copies remote VW_SPXX rows whose barcode is not local yet; returns the rows added.</summary>
        Private Function bizAddRemoteSpxxRows(ByVal rows As IList(Of libGSpxx.dsGSpxx.VW_SPXXRow), ByVal lblIn As ToolStripStatusLabel, ByVal pbIn As ToolStripProgressBar) As Integer
            Dim iAdded As Integer = 0
            ' dsLocal is the dataset GetRemoteVwSpxxRowToLocal builds each local row in.
            Dim dsLocal As New libSpxx.dsSpxx
            ' dsClick collects the remote rows that were actually inserted, so only those are
            ' reported to AddGSpxxClick after the loop.
            Dim dsClick As New libGSpxx.dsGSpxx
            If pbIn IsNot Nothing Then
                pbIn.Minimum = 0
                pbIn.Maximum = Math.Max(rows.Count, 1)
                pbIn.Value = 0
            End If
            Dim i As Integer = 0
            For Each rowRemote As libGSpxx.dsGSpxx.VW_SPXXRow In rows
                i += 1
                ' Remote goods whose barcode already exists locally are skipped, and local data is
                ' never overwritten.
                If Not sSpxxMod.sSpxx.IsExistLocalSpxxFindByBarcode(rowRemote.商品条码) Then
                    Dim rowLocal As libSpxx.dsSpxx.商品信息Row = sSpxxMod.sSpxx.GetRemoteVwSpxxRowToLocal(rowRemote, dsLocal)
                    ' The operator and time of the download replace whatever the conversion set.
                    rowLocal.操作员 = bizCurVVId()
                    rowLocal.操作时间 = Now
                    If sSpxxMod.sSpxx.InsertLocalSpxxByRow(rowLocal) > 0 Then
                        iAdded += 1
                        ' ImportRow copies the remote row into dsClick, leaving the original in
                        ' its own table.
                        dsClick.VW_SPXX.ImportRow(rowRemote)
                    End If
                End If
                ' The label and bar advance for every remote row, added or skipped. For example,
                ' the third of 40 rows shows 正在下载:3/40.
                If lblIn IsNot Nothing Then lblIn.Text = "正在下载:" & i & "/" & rows.Count
                If pbIn IsNot Nothing Then pbIn.Value = Math.Min(i, pbIn.Maximum)
            Next
            ' Failures while reporting added goods are traced only. The goods already added stay,
            ' and the count is still returned.
            If dsClick.VW_SPXX.Rows.Count > 0 Then
                Try
                    sSpxxMod.sGSpxx.AddGSpxxClick(dsClick)
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                End Try
            End If
            Return iAdded
        End Function

        ''' <summary>
        ''' 从远程商品库下载一个条码的商品. iReturn = goods added (0 when the library has none or is
        ''' not reachable); strReturn is the question to ask when nothing came.
        ''' </summary>
        Public Function bizSpxxGetRemoteSpxxToLocal(ByVal strSptm As String) As clsTResult.rltSpxxDownload
            Dim rlt As New clsTResult.rltSpxxDownload
            ' The default result is 0 with the "add unknown goods" question, which is returned
            ' whenever nothing is downloaded.
            rlt.iReturn = 0
            rlt.strReturn = "没有该商品信息,是否添加未知商品?"
            Try
                strSptm = strSptm.Trim
                ' An empty barcode, or IsDbReady being false, returns the default without querying
                ' the remote library.
                If strSptm = "" OrElse Not IsDbReady Then Return rlt
                Dim ds As New libGSpxx.dsGSpxx
                ds = sSpxxMod.sGSpxx.GetRemoteVwSpxxBySptm(ds, strSptm)
                Dim rows As New List(Of libGSpxx.dsGSpxx.VW_SPXXRow)
                For Each r As libGSpxx.dsGSpxx.VW_SPXXRow In ds.VW_SPXX.Rows
                    rows.Add(r)
                Next
                If rows.Count = 0 Then
                    rlt.strReturn = "本地和商品库中都没有该商品信息,是否添加未知商品?"
                    Return rlt
                End If
                ' A single-barcode download runs without a label or progress bar.
                rlt.iReturn = bizAddRemoteSpxxRows(rows, Nothing, Nothing)
                ' When every match already existed locally, iReturn stays 0 and the question is
                ' kept.
                If rlt.iReturn > 0 Then rlt.strReturn = "已从商品库下载商品:" & strSptm
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strReturn = "下载商品出错(" & ex.Message & "),是否添加未知商品?"
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' 按类别下载: the goods of the categories checked in the remote tree that are not local yet,
        ''' with progress; then the local category list is refreshed.
        ''' </summary>
        Public Function bizSpxxGetRemoteSpxxToLocalByTreeView(ByVal lblIn As ToolStripStatusLabel, ByVal tvIn As TreeView,
                                                             ByVal pbIn As ToolStripProgressBar, ByVal cklIn As CheckedListBox) As Integer
            Dim iAdded As Integer = 0
            Try
                Dim lstSplb As New List(Of String)
                ' The checked names come back as one string joined by "','", which is split here.
                ' For example, "饮料','零食" gives 饮料 and 零食. The root 所有类别 is dropped.
                For Each s As String In libSpxx.clsTTree.GetTreeViewAllCheckedNodeText(tvIn).Split(New String() {"','"}, StringSplitOptions.RemoveEmptyEntries)
                    If s <> "所有类别" Then lstSplb.Add(s)
                Next
                If lstSplb.Count = 0 Then
                    If lblIn IsNot Nothing Then lblIn.Text = "请选择商品类别"
                    Return 0
                End If
                Dim ds As New libGSpxx.dsGSpxx
                ' The whole remote view is fetched and then filtered locally. 所属类别 must match a
                ' checked name exactly, and remote rows without a category are never taken.
                ds = sSpxxMod.sGSpxx.GetRemoteVwSpxx(ds, "")
                Dim rows As New List(Of libGSpxx.dsGSpxx.VW_SPXXRow)
                For Each r As libGSpxx.dsGSpxx.VW_SPXXRow In ds.VW_SPXX.Rows
                    If Not r.Is所属类别Null AndAlso lstSplb.Contains(r.所属类别) Then rows.Add(r)
                Next
                ' Progress is shown over the filtered rows only, not the whole remote view.
                iAdded = bizAddRemoteSpxxRows(rows, lblIn, pbIn)
                If lblIn IsNot Nothing Then lblIn.Text = "下载完成,共下载商品" & iAdded & "条"
                sLog.AddLog("下载商品信息" & iAdded & "条", bizCurVVId(), "")
                ' The local category counts are refreshed so the newly downloaded goods show up at
                ' once.
                If cklIn IsNot Nothing Then bizSpxxGetLocalSplbSumToCheckListBox(cklIn)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                If lblIn IsNot Nothing Then lblIn.Text = "下载出错:" & ex.Message
            End Try
            Return iAdded
        End Function
#End Region

#Region "POS销售"
        ''' <summary>新销售单: the POS销售单 header of the sale id (the lines take their 销售操作ID from it).</summary>
        Public Sub bizSpPosAddNewXsxx(ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strCzid As String)
            Try
                ' Only one header row is built, and its 操作ID is the sale id that every line's
                ' 销售操作ID repeats.
                Dim row As libSpxx.dsSpxs.POS销售单Row = dsSpxsIn.POS销售单.NewPOS销售单Row
                row.操作ID = strCzid
                row.操作员 = bizCurVVId()
                ' A sale starts without a member and with zero amounts. bizSpPosSaveSpxs fills
                ' them at checkout.
                row.会员操作ID = ""
                row.操作时间 = Now
                row.应付金额 = 0
                row.实付金额 = 0
                ' Company and user ids are session strings parsed to decimals, with 0 when they
                ' are empty or not numbers.
                row.CO_ID = bizToDec(sSpxxMod.sSpxx.gVvCoId, 0)
                row.VV_ID = bizToDec(sSpxxMod.sSpxx.gVvUserId, 0)
                dsSpxsIn.POS销售单.AddPOS销售单Row(row)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 扫码: looks the code up locally (weighed "270..." codes carry their price), then in the
        ''' remote goods library. One match adds a line; several ask the screen to let the cashier
        ''' choose; none asks it to enter the unknown goods.
        ''' </summary>
        Public Function bizSpPosGetSpxx(ByVal dsSpxxIn As libSpxx.dsSpxx, ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strCode As String,
                                        ByVal strSl As String, ByVal strCzid As String, ByVal iSpCount As Integer,
                                        ByVal dSpSum As Decimal, ByVal strJe As String) As clsTResult.rltSpxxPos
            Dim rlt As New clsTResult.rltSpxxPos
            rlt.iSpSl = iSpCount
            rlt.dSpSum = dSpSum
            Try
                strCode = strCode.Trim
                ' The lookup refills dsSpxxIn with all local goods for this code.
                dsSpxxIn = sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxxIn, strCode)
                ' Codes starting with 270 are never sent to the remote library. Other unknown
                ' codes are downloaded once and then looked up locally again.
                If dsSpxxIn.商品信息.Rows.Count = 0 AndAlso Not strCode.StartsWith("270") Then
                    If bizSpxxGetRemoteSpxxToLocal(strCode).iReturn > 0 Then
                        dsSpxxIn = sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxxIn, strCode)
                    End If
                End If
                Select Case dsSpxxIn.商品信息.Rows.Count
                    Case 0
                        ' No match asks the screen to take a price for unknown goods.
                        rlt.bShowSpxxPrice = True
                        rlt.strSaleStatus = "没有找到此商品:" & strCode
                    Case 1
                        bizSpPosAddNewLocalSpxxRow(dsSpxxIn.商品信息(0), dsSpxsIn, strSl, strCzid, iSpCount, dSpSum, strJe, rlt)
                    Case Else
                        ' Several goods share the barcode, so the cashier chooses and the screen
                        ' then calls bizSpPosAddNewLocalSpxxRow with the chosen row.
                        rlt.bShowSpxxSelect = True
                        rlt.strSaleStatus = "该条码有" & dsSpxxIn.商品信息.Rows.Count & "种商品,请选择"
                End Select
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strSaleStatus = "出错了:" & ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' 非指定商品: a line of the goods "0000000000000" (made when missing) at the amount typed in
        ''' the quantity box, quantity 1.
        ''' </summary>
        Public Function bizSpPosGetSpxxAnyPrice(ByVal dsSpxxIn As libSpxx.dsSpxx, ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strSl As String,
                                                ByVal strCzid As String, ByVal iSpCount As Integer, ByVal dSpSum As Decimal,
                                                ByVal strJe As String) As clsTResult.rltSpxxPos
            Dim rlt As New clsTResult.rltSpxxPos
            rlt.iSpSl = iSpCount
            rlt.dSpSum = dSpSum
            Try
                Dim dPrice As Decimal
                ' Here the quantity box holds the amount. Non-numbers and amounts of 0 or less are
                ' rejected before anything is looked up.
                If Not Decimal.TryParse(strSl.Trim, dPrice) OrElse dPrice <= 0 Then
                    rlt.iReturn = -1
                    rlt.strSaleStatus = "请先在数量框输入金额"
                    Return rlt
                End If
                ' The goods dataset is cleared so the lookup result is the only row at index 0.
                dsSpxxIn.Clear()
                dsSpxxIn = sSpxxMod.sSpxx.GetLocalSpxxByAnyPrice(dsSpxxIn, dPrice, bizCurVVId())
                If dsSpxxIn.商品信息.Rows.Count = 0 Then
                    rlt.iReturn = -1
                    rlt.strSaleStatus = "非指定商品不可用"
                    Return rlt
                End If
                ' The line is always quantity "1" at the amount typed in.
                bizSpPosAddNewLocalSpxxRow(dsSpxxIn.商品信息(0), dsSpxsIn, "1", strCzid, iSpCount, dSpSum, strJe, rlt)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strSaleStatus = "出错了:" & ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' 加一行销售商品 (the spec of frmSP_SPXS.AddNewRow): price = 预设售价, discount 1, quantity from
        ''' the quantity box; rlt gets the new row index, line count and total (iReturn 1). The
        ''' price goes to the customer display when it is on.
        ''' </summary>
        Public Sub bizSpPosAddNewLocalSpxxRow(ByVal rowSpxx As libSpxx.dsSpxx.商品信息Row, ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strSl As String,
                                             ByVal strCzid As String, ByVal iSpCount As Integer, ByVal dSpSum As Decimal,
                                             ByVal strJe As String, ByRef rlt As clsTResult.rltSpxxPos)
            ' rlt is ByRef, so a caller may pass Nothing and still get a result.
            If rlt Is Nothing Then rlt = New clsTResult.rltSpxxPos
            Try
                rlt.bShowSpxxSelect = False
                rlt.bShowSpxxPrice = False
                Dim dSl As Decimal
                ' Only non-numbers and 0 are rejected. A negative quantity is accepted and gives a
                ' negative line total.
                If Not Decimal.TryParse(strSl.Trim, dSl) OrElse dSl = 0 Then
                    rlt.iReturn = -1
                    rlt.strSaleStatus = "数量不正确:" & strSl
                    Return
                End If
                Dim dPrice As Decimal = 0
                ' Goods without a sale price are sold at 0.
                If Not rowSpxx.Is预设售价Null Then dPrice = rowSpxx.预设售价
                Dim row As libSpxx.dsSpxs.POS销售商品Row = dsSpxsIn.POS销售商品.NewPOS销售商品Row
                ' The line id is built from the XSP prefix and the number of lines before this
                ' one.
                row.操作ID = sComm.GetCZID("XSP", dsSpxsIn.POS销售商品.Rows.Count)
                row.销售操作ID = strCzid
                row.商品操作ID = rowSpxx.操作ID
                row.商品名称 = rowSpxx.商品名称
                ' The barcode is only copied when this dataset's line table has that column.
                If dsSpxsIn.POS销售商品.Columns.Contains("商品条码") Then row("商品条码") = rowSpxx("商品条码")
                row.销售单价 = dPrice
                row.打折率 = 1
                ' With discount rate 1 the discounted price equals the sale price, and the total
                ' is price × quantity.
                row.折后金额 = dPrice
                row.销售数量 = dSl
                row.销售总金额 = dPrice * dSl
                row.操作员 = bizCurVVId()
                row.操作时间 = Now
                row.删除标志 = 0
                ' A null 是否不积分 counts as False, so such goods earn member points.
                row.是否不积分 = (Not rowSpxx.Is是否不积分Null) AndAlso rowSpxx.是否不积分
                row.CO_ID = bizToDec(sSpxxMod.sSpxx.gVvCoId, 0)
                row.VV_ID = bizToDec(sSpxxMod.sSpxx.gVvUserId, 0)
                dsSpxsIn.POS销售商品.AddPOS销售商品Row(row)
                rlt.iReturn = 1
                ' The counters come back in rlt, not stored here. For example, 3 earlier lines
                ' totalling 20.00, plus 2.50 × 2, give row index 3, iSpSl 4 and dSpSum 25.00.
                rlt.iCurrentRowIndex = dsSpxsIn.POS销售商品.Rows.Count - 1
                rlt.iSpSl = iSpCount + 1
                rlt.dSpSum = dSpSum + row.销售总金额
                rlt.strSaleStatus = "销售状态:" & rowSpxx.商品名称 & " " & dPrice.ToString("0.00") & "×" & dSl.ToString
                Try
                    ' Display errors are caught on their own, so a failing customer display never
                    ' undoes a line already added.
                    If sSpxxMod.sLedShow IsNot Nothing AndAlso sSpxxMod.sLedShow.bEnable Then sSpxxMod.sLedShow.ShowLEDCurry(dPrice.ToString) : sSpxxMod.sLedShow.ShowLEDState(libSpxx.clsTLED.LEDState.stPrice)
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                End Try
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strSaleStatus = "出错了:" & ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' 收款保存: fills the header (date, amounts, remark, member card), saves lines and header
        ''' with their stock movements (clsTSpxx.InsertSpxs), books the member's points for the lines
        ''' that earn points, counts the sale, and says whether to print the sales slip.
        ''' </summary>
        Public Function bizSpPosSaveSpxs(ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strJe As String, ByVal strBz As String, ByVal dtSale As Date,
                                         ByVal strPrintType As String, ByVal strHyCard As String, ByRef iSalesCount As Integer) As clsTResult.rltSpxxPosSave
            Dim rlt As New clsTResult.rltSpxxPosSave
            Try
                ' An empty sale returns iReturn at its default, with only a message.
                If dsSpxsIn.POS销售商品.Rows.Count = 0 Then
                    rlt.strReturn = "没有销售商品"
                    Return rlt
                End If
                ' A sale without a header gets one built from the first line's 销售操作ID.
                If dsSpxsIn.POS销售单.Rows.Count = 0 Then bizSpPosAddNewXsxx(dsSpxsIn, dsSpxsIn.POS销售商品(0).销售操作ID)
                Dim dSum As Decimal = 0
                Dim dJf As Decimal = 0
                For Each line As libSpxx.dsSpxs.POS销售商品Row In dsSpxsIn.POS销售商品.Rows
                    ' lines of the wholesale screen come without company and user: the session's, as at the POS
                    If line.IsCO_IDNull Then line.CO_ID = bizToDec(sSpxxMod.sSpxx.gVvCoId, 0)
                    If line.IsVV_IDNull Then line.VV_ID = bizToDec(sSpxxMod.sSpxx.gVvUserId, 0)
                    dSum += line.销售总金额
                    ' Only lines not marked 不积分 earn points. For example, a 10.00 line and a 5.00
                    ' 不积分 line give dSum 15.00 and dJf 10.00.
                    If line.Is是否不积分Null OrElse Not line.是否不积分 Then dJf += line.销售总金额
                Next
                Dim rowHead As libSpxx.dsSpxs.POS销售单Row = dsSpxsIn.POS销售单(0)
                rowHead.销售日期 = dtSale
                ' A typed amount that is not a number falls back to the line total. The amount
                ' paid is set equal to the amount due.
                rowHead.应付金额 = bizToDec(strJe, dSum)
                rowHead.实付金额 = rowHead.应付金额
                rowHead.备注 = strBz
                If strHyCard Is Nothing Then strHyCard = ""
                ' The card number, trimmed, is stored as the header's member id. An empty card
                ' leaves it "".
                rowHead.会员操作ID = strHyCard.Trim
                rowHead.操作员 = bizCurVVId()
                rowHead.操作时间 = Now
                ' Lines, header and stock movements are saved in one call to InsertSpxs.
                sSpxxMod.sSpxx.InsertSpxs(dsSpxsIn)

                ' Points are booked only for a member card and a positive point-earning total.
                If strHyCard.Trim <> "" AndAlso dJf > 0 Then
                    Dim dsJf As New libSpxx.dsHyjf
                    Dim rowJf As DataRow = dsJf.HYJF.NewRow
                    ' A CZID is only set when this dataset's HYJF table has that column.
                    If dsJf.HYJF.Columns.Contains("CZID") Then rowJf("CZID") = sSpxxMod.sSpxx.GetCzID("HYJ")
                    rowJf("HYID") = strHyCard.Trim
                    rowJf("USEDSCORE") = dJf
                    rowJf("MEMOINFO") = "销售积分:" & rowHead.操作ID
                    rowJf("CZY") = bizCurVVId()
                    rowJf("CRDATE") = Now
                    ' The untyped row is cast back to HYJFRow for InsertHyjf.
                    sSpxxMod.sSpxx.InsertHyjf(CType(rowJf, libSpxx.dsHyjf.HYJFRow), True)
                End If

                ' The ByRef sales counter grows only after the save and points succeed, because an
                ' exception skips this line.
                iSalesCount += 1
                rlt.iReturn = 1
                ' The big sales slip is printed only for the exact print type text "打印销售单".
                rlt.bPrintBig = (strPrintType = "打印销售单")
                rlt.strReturn = "销售单" & rowHead.操作ID & "已保存,应付金额:" & rowHead.应付金额.ToString("0.00")
                If strHyCard.Trim <> "" AndAlso dJf > 0 Then rlt.strReturn &= ",会员积分+" & dJf.ToString("0.00")
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strReturn = "保存出错:" & ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>挂单文件夹: one XML file per held sale, named by its sale id.</summary>
        Public Shared Function bizSpPosGetGdspPath() As String
            ' The folder sits beside the executable, so held sales belong to this installation.
            Return IO.Path.Combine(Application.StartupPath, "GDSP")
        End Function

        ''' <summary>
        ''' 挂单: keeps the sale (header with amount and remark, and its lines) in the held-sale folder
        ''' as GDSP/&lt;sale id&gt;.xml, to be resumed later by bizSpPosGetGdsp.
        ''' </summary>
        Public Sub bizSpPosSetGdsp(ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strCzid As String, ByVal strJe As String, ByVal strBz As String)
            Try
                ' A sale with lines but no header yet gets one, so the file always carries a
                ' header.
                If dsSpxsIn.POS销售单.Rows.Count = 0 Then bizSpPosAddNewXsxx(dsSpxsIn, strCzid)
                Dim dSum As Decimal = 0
                For Each line As libSpxx.dsSpxs.POS销售商品Row In dsSpxsIn.POS销售商品.Rows
                    dSum += line.销售总金额
                Next
                Dim rowHead As libSpxx.dsSpxs.POS销售单Row = dsSpxsIn.POS销售单(0)
                ' The header id is forced to strCzid, so the file name and the stored sale id
                ' always agree.
                rowHead.操作ID = strCzid
                ' The held amount is the typed amount, or the line total when that is not a
                ' number.
                rowHead.应付金额 = bizToDec(strJe, dSum)
                rowHead.备注 = strBz
                rowHead.操作时间 = Now
                ' CreateDirectory does nothing when the folder already exists.
                IO.Directory.CreateDirectory(bizSpPosGetGdspPath())
                ' Only the data is written, without a schema. Reading it back relies on the typed
                ' dsSpxs schema, and holding the same id again overwrites the file.
                dsSpxsIn.WriteXml(IO.Path.Combine(bizSpPosGetGdspPath(), strCzid & ".xml"), XmlWriteMode.IgnoreSchema)
                sLog.AddLog("挂单:" & strCzid, bizCurVVId(), strBz)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 解挂: loads the held sale into dsSpxsIn (replacing its rows), hands back its line count and
        ''' total, and removes it from the held-sale folder. Returns the lines (0 when not held).
        ''' </summary>
        Public Function bizSpPosGetGdsp(ByVal dsSpxsIn As libSpxx.dsSpxs, ByVal strCzid As String, ByRef iSpCount As Integer, ByRef dSpSum As Decimal) As Integer
            Try
                Dim strFile As String = IO.Path.Combine(bizSpPosGetGdspPath(), strCzid & ".xml")
                ' A sale id with no held file returns 0 and leaves the dataset as it was.
                If Not IO.File.Exists(strFile) Then Return 0
                ' The current sale is cleared first, so the held sale replaces it rather than
                ' merging.
                dsSpxsIn.Clear()
                dsSpxsIn.ReadXml(strFile, XmlReadMode.IgnoreSchema)
                ' Loaded rows are marked unchanged, as if freshly read.
                dsSpxsIn.AcceptChanges()
                ' A held file without a header gets a fresh one for this sale id.
                If dsSpxsIn.POS销售单.Rows.Count = 0 Then bizSpPosAddNewXsxx(dsSpxsIn, strCzid)
                iSpCount = dsSpxsIn.POS销售商品.Rows.Count
                dSpSum = 0
                For Each line As libSpxx.dsSpxs.POS销售商品Row In dsSpxsIn.POS销售商品.Rows
                    dSpSum += line.销售总金额
                Next
                ' The file is deleted after loading, so each held sale can be resumed only once.
                IO.File.Delete(strFile)
                Return iSpCount
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                ' -1 on error. If only the delete failed, the dataset already holds the loaded
                ' sale.
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' 顾客显示屏: opens the LED on COM1 or COM2 as the POS settings say (cbkShowLED.Checked,
        ''' cbxScreen.Text), the same way the POS does after its settings dialog. Never throws.
        ''' </summary>
        Public Sub bizSpPosInitLedShow()
            Try
                ' Both settings are stored as text, so the flag is compared with the string
                ' "True".
                If sSpxxMod.sCsb.GetGlobalParaMemo("cbkShowLED.Checked", libSpxx.clsTCsb.EffectRange.Pubshared) = "True" Then
                    ' Only the exact text COM1 selects port 1. Any other value, including empty,
                    ' opens port 2.
                    If sSpxxMod.sCsb.GetGlobalParaMemo("cbxScreen.Text", libSpxx.clsTCsb.EffectRange.Pubshared) = "COM1" Then
                        sSpxxMod.sLedShow.Init(1)
                        sSpxxMod.sLedShow.bEnable = True
                    Else
                        sSpxxMod.sLedShow.Init(2)
                        sSpxxMod.sLedShow.bEnable = True
                    End If
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub
#End Region

#Region "库存损溢、采购进货"
        ''' <summary>
        ''' 报损/报溢: one 库存信息 movement of the goods (报损 takes the quantity off, 报溢 adds it) at
        ''' its sale price.
        ''' </summary>
        Public Function bizSpbsSaveSpbsBySpCzidAndBsCount(ByVal dsKcxxIn As libSpxx.dsKcxx, ByVal enumType As EnumKcbdType,
                                                          ByVal strSpCzid As String, ByVal strSl As String) As clsTResult.rltSpbsSave
            Dim rlt As New clsTResult.rltSpbsSave
            Try
                Dim dSl As Decimal
                ' Quantities must be positive numbers, and the sign comes from the movement type.
                ' Decimals are allowed here, unlike in purchases.
                If Not Decimal.TryParse(strSl.Trim, dSl) OrElse dSl <= 0 Then
                    rlt.iReturn = -1
                    rlt.strReturn = "数量必须大于0"
                    Return rlt
                End If
                ' The goods must exist locally before stock can move.
                If sSpxxMod.sSpxx.GetLocalSpxxRowByCzid(strSpCzid) Is Nothing Then
                    rlt.iReturn = -1
                    rlt.strReturn = "没有该商品"
                    Return rlt
                End If
                ' 报损 stores a negative quantity, so entering 3 records −3, while 报溢 records +3.
                If enumType = EnumKcbdType.报损 Then dSl = -dSl
                ' The movement is valued at the goods' local sale price.
                Dim dPrice As Decimal = sSpxxMod.sSpxx.GetLocalSpxxPrice(strSpCzid)
                ' iReturn is whatever AddKcsl reports. Only a value above 0 counts as saved and is
                ' logged.
                rlt.iReturn = sSpxxMod.sSpxx.AddKcsl(enumType, bizCurVVId(), strSpCzid, dSl, dPrice)
                If rlt.iReturn > 0 Then
                    ' The message shows the quantity without its sign.
                    rlt.strReturn = IIf(enumType = EnumKcbdType.报损, "报损", "报溢").ToString & "成功,数量:" & Math.Abs(dSl).ToString
                    sLog.AddLog(rlt.strReturn, bizCurVVId(), strSpCzid)
                Else
                    rlt.strReturn = "库存变动没有保存"
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strReturn = ex.Message
            End Try
            Return rlt
        End Function

        ''' <summary>
        ''' 进货/采购退货一行: a 商品采购 line of the purchase document (a return is stored with a
        ''' negative quantity) with its stock movement, added to dsSpcgIn's list. Returns &gt;0 when saved.
        ''' </summary>
        Public Function bizCgjhSaveCgxxBySpCzidAndPrice(ByVal dsSpcgIn As libSpxx.dsSpcg, ByVal strJhdCzid As String, ByVal enumType As EnumKcbdType,
                                                        ByVal strSpCzid As String, ByVal strSl As String, ByVal strPrice As String) As Integer
            Try
                Dim dSl As Decimal
                Dim dPrice As Decimal
                ' Purchase quantities must be positive whole numbers: "3.0" is accepted as 3, and
                ' "2.5" or "0" are rejected with a message.
                If Not Decimal.TryParse(strSl.Trim, dSl) OrElse dSl <= 0 OrElse dSl <> Math.Floor(dSl) Then
                    MsgBox("请输入正确的数量", MsgBoxStyle.Information, "商品进货")
                    Return 0
                End If
                ' A price of 0 is accepted, but negative prices are not.
                If Not Decimal.TryParse(strPrice.Trim, dPrice) OrElse dPrice < 0 Then
                    MsgBox("请输入正确的进价", MsgBoxStyle.Information, "商品进货")
                    Return 0
                End If
                If dsSpcgIn Is Nothing Then dsSpcgIn = New libSpxx.dsSpcg
                ' Only EnumKcbdType_Spcgth is treated as a return. Every other type is saved as a
                ' normal purchase.
                Dim bReturn As Boolean = (enumType = EnumKcbdType.EnumKcbdType_Spcgth)
                Dim row As libSpxx.dsSpcg.商品采购Row = dsSpcgIn.商品采购.New商品采购Row
                row.操作ID = sSpxxMod.sSpxx.GetCzID("311")
                row.门市编号 = bizCurVVId()
                ' The barcode comes from the goods lookup. Unknown goods give an empty or default
                ' barcode, because no existence check is made here.
                row.商品条码 = bizSpxxGetSpxxBySpCzid(strSpCzid).strSptm
                row.商品操作ID = strSpCzid
                row.参考进价 = dPrice
                ' The last purchase price is read before this line is inserted, so it reflects the
                ' previous purchase.
                row.上次进价 = sSpxxMod.sSpxx.GetLocalSpcgLastPriceBySpCzid(strSpCzid)
                ' Returns store the negative quantity. For example, returning 4 saves −4.
                row.数量 = CInt(IIf(bReturn, -dSl, dSl))
                row.进货单操作ID = strJhdCzid
                row.删除标志 = 0
                row.操作员 = bizCurVVId()
                row.操作时间 = Now
                Dim iRet As Integer
                ' Returns and purchases go to different insert methods, and each also records the
                ' stock movement.
                If bReturn Then
                    iRet = sSpxxMod.sSpxx.InsertLocalSpcgThByRow(row)
                Else
                    iRet = sSpxxMod.sSpxx.InsertLocalSpcgByRow(row)
                End If
                If iRet > 0 Then
                    ' The line is added to the list and logged only after the insert succeeded.
                    dsSpcgIn.商品采购.Add商品采购Row(row)
                    sLog.AddLog(IIf(bReturn, "采购退货:", "采购进货:").ToString & strSpCzid & "×" & dSl.ToString, bizCurVVId(), strJhdCzid)
                End If
                Return iRet
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                ' Exceptions return -1, while invalid input returns 0 after its message.
                Return -1
            End Try
        End Function
#End Region

    End Class

End Namespace
