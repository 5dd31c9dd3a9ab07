Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 会员、联系人、数据邮件、查询统计与报表: the members of the business object behind the member,
    ''' contact, data-mail, query and report screens. New SQL takes its values as parameters
    ''' (bizLocalFill in clsTBizSpxx.Goods.vb).
    ''' </summary>
    Partial Public Class clsTBizSpxx

#Region "会员"
        ''' <summary>会员查询: card number, name or phone containing the keyword ("" gives all members).</summary>
        Public Function bizHyxxQryRow(ByVal strKey As String, ByVal dsHyxxIn As libSpxx.dsHyxx) As Integer
            Try
                ' A null key is treated as an empty one, so the Trim below cannot throw and the
                ' call lists every member.
                If strKey Is Nothing Then strKey = ""
                strKey = strKey.Trim
                ' The text 姓名|联系 is treated like an empty key, so it also lists all members,
                ' ordered by card number.
                If strKey = "" OrElse strKey = "姓名|联系" Then
                    Return bizLocalFill(dsHyxxIn, "HYXX", "select * from HYXX order by ID")
                End If
                ' One @key parameter serves all three LIKE tests: the keyword 138 becomes %138%,
                ' matching any card number, name or mobile containing 138.
                Return bizLocalFill(dsHyxxIn, "HYXX", "select * from HYXX where ID like @key or NAME like @key or MOBILE like @key order by ID",
                                    bizPara("@key", SqlDbType.NVarChar, "%" & strKey & "%"))
            Catch ex As Exception
                ' Any failure is traced and reported as -1, which callers can tell apart from 0
                ' members found.
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' Deletes one member (from HYXX and the list). With Yes the cashier confirms this member
        ''' first; with No (several rows, "do not confirm each") it goes at once. Returns 1 when deleted.
        ''' </summary>
        Public Function bizHyxxDeleteRow(ByVal rowHyxx As libSpxx.dsHyxx.HYXXRow, ByVal msgRet As MsgBoxResult, ByVal dsHyxxIn As libSpxx.dsHyxx) As Integer
            Try
                If rowHyxx Is Nothing Then Return 0
                ' CStr of a DBNull CZID throws, and the Catch below then returns -1 with nothing
                ' deleted.
                Dim strCzid As String = CStr(rowHyxx("CZID"))
                Dim strName As String = rowHyxx("NAME").ToString & "(" & rowHyxx("ID").ToString & ")"
                ' With any other msgRet, such as No, no dialog is shown and the member is deleted
                ' directly.
                If msgRet = MsgBoxResult.Yes Then
                    If MsgBox("确认删除会员:" & strName & "?", MsgBoxStyle.YesNo, "会员信息") <> MsgBoxResult.Yes Then Return 0
                End If
                ' The database delete runs first; the list row is removed only when the store
                ' reports at least one row gone, so the list never drops a member the database
                ' still holds.
                If sSpxxMod.sSpxx.DelLocalHyxx(strCzid) > 0 Then
                    rowHyxx.Delete()
                    ' AcceptChanges takes the deleted row out of the table for good, so it does
                    ' not linger as a pending deletion in the bound list.
                    dsHyxxIn.HYXX.AcceptChanges()
                    ' strName is taken before rowHyxx.Delete, because a deleted row's fields can
                    ' no longer be read.
                    sLog.AddLog("删除会员:" & strName, bizCurVVId(), "")
                    Return 1
                End If
                Return 0
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' 积分兑换: takes the points off the member's card (checked against the stored balance) and
        ''' writes the HYJF history row. iReturn &gt; 0 when done.
        ''' </summary>
        Public Function bizHyxxUseJfxx(ByVal dsHyjfIn As libSpxx.dsHyjf, ByVal strCard As String, ByVal strJf As String,
                                       ByVal strOldJf As String, ByVal strMemo As String) As clsTResult.rltHyxxHyjf
            Dim rlt As New clsTResult.rltHyxxHyjf
            Try
                ' A null strCard throws here, and the Catch turns that into iReturn -1 with the
                ' exception message.
                strCard = strCard.Trim
                Dim dJf As Decimal
                If strCard = "" Then
                    rlt.iReturn = -1 : rlt.strReturn = "请输入会员卡号" : Return rlt
                End If
                ' Only a positive number passes: text that is blank, not a number, zero or
                ' negative is refused before the database is read.
                If Not Decimal.TryParse(strJf.Trim, dJf) OrElse dJf <= 0 Then
                    rlt.iReturn = -1 : rlt.strReturn = "请输入兑换的积分" : Return rlt
                End If
                Dim ds As New DataSet
                ' A fill result of 0 rows means no HYXX row has this card number.
                If bizLocalFill(ds, "HYXX", "select SCORE from HYXX where ID=@id", bizPara("@id", SqlDbType.NVarChar, strCard)) = 0 Then
                    rlt.iReturn = -1 : rlt.strReturn = "该会员卡号未登记" : Return rlt
                End If
                Dim dScore As Decimal = 0
                ' The stored SCORE is the balance checked against. Only when it is NULL is the
                ' caller's strOldJf parsed (NumberStyles.Any, current culture), and if that text
                ' is not a number either, dScore stays 0.
                If Not ds.Tables("HYXX").Rows(0).IsNull(0) Then
                    dScore = CDec(ds.Tables("HYXX").Rows(0)(0))
                Else
                    Decimal.TryParse(strOldJf, Globalization.NumberStyles.Any, Nothing, dScore)
                End If
                ' Example: with a balance of 120 and 150 requested, iReturn is 0 with the message;
                ' with 50 requested the exchange goes ahead and the success text shows 70 left.
                If dJf > dScore Then
                    rlt.iReturn = 0 : rlt.strReturn = "积分不足,当前积分:" & dScore.ToString("0.00") : Return rlt
                End If
                ' Without a dataset a new one is made, so the history row can still be built from
                ' the typed HYJF table.
                If dsHyjfIn Is Nothing Then dsHyjfIn = New libSpxx.dsHyjf
                Dim rowJf As DataRow = dsHyjfIn.HYJF.NewRow
                ' CZID gets a new operation ID only when the table has that column; otherwise the
                ' row goes to InsertHyjf without it.
                If dsHyjfIn.HYJF.Columns.Contains("CZID") Then rowJf("CZID") = sSpxxMod.sSpxx.GetCzID("HYJ")
                rowJf("HYID") = strCard
                rowJf("USEDSCORE") = dJf
                rowJf("MEMOINFO") = strMemo
                rowJf("CZY") = bizCurVVId()
                rowJf("CRDATE") = Now
                rlt.iReturn = sSpxxMod.sSpxx.InsertHyjf(CType(rowJf, libSpxx.dsHyjf.HYJFRow), False)
                If rlt.iReturn > 0 Then
                    ' The remaining points are worked out here from dScore and dJf, not read back
                    ' from HYXX after the insert.
                    rlt.strReturn = "兑换成功:扣除积分" & dJf.ToString("0.00") & ",剩余积分" & (dScore - dJf).ToString("0.00")
                    sLog.AddLog("会员积分兑换:" & strCard & " " & dJf.ToString("0.00"), bizCurVVId(), strMemo)
                Else
                    rlt.strReturn = "兑换失败"
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strReturn = "出错了:" & ex.Message
            End Try
            Return rlt
        End Function
#End Region

#Region "联系人、供应商"
        ''' <summary>
        ''' A re-entry flag: while the friend tree is being rebuilt, further calls return at once.
        ''' It is cleared in the Finally, so an exception cannot leave it set.
        ''' </summary>
        Private bFriendTreeBusy As Boolean = False

        ''' <summary>Sets the children of a group node, leaving them (and the selection) alone when unchanged.</summary>
        Private Shared Sub bizSetChildNodes(ByVal nodeIn As TreeNode, ByVal lstNodes As List(Of String()))
            ' Children are compared by position: the same names and texts in another order count
            ' as a change and cause a rebuild.
            Dim bSame As Boolean = (nodeIn.Nodes.Count = lstNodes.Count)
            If bSame Then
                For i As Integer = 0 To lstNodes.Count - 1
                    ' Element 0 of each array is the node Name (its key) and element 1 its Text,
                    ' matching Nodes.Add(key, text) below.
                    If nodeIn.Nodes(i).Name <> lstNodes(i)(0) OrElse nodeIn.Nodes(i).Text <> lstNodes(i)(1) Then
                        bSame = False
                        Exit For
                    End If
                Next
            End If
            ' Returning here leaves the existing nodes in place, so a periodic refresh does not
            ' clear the user's selected or expanded child.
            If bSame Then Return
            nodeIn.Nodes.Clear()
            For Each s() As String In lstNodes
                nodeIn.Nodes.Add(s(0), s(1))
            Next
        End Sub

        ''' <summary>
        ''' 联系人树: under VV_FRIEND the contacts (Name = VV号, Text = "名称(VV号)"), under VV_SUPPLIER the
        ''' suppliers and producers (Name and Text = the company name).
        ''' </summary>
        Public Sub bizFriendGetListToNodeChild(ByVal tvIn As TreeView)
            If bFriendTreeBusy Then Return
            bFriendTreeBusy = True
            Try
                ' Find with False searches only the top-level nodes, so VV_FRIEND and VV_SUPPLIER
                ' must be root nodes of tvIn for either group to be filled.
                Dim nodesFriend() As TreeNode = tvIn.Nodes.Find("VV_FRIEND", False)
                If nodesFriend.Length > 0 Then
                    Dim ds As New libSpxx.dsVVInfo
                    ds = sSpxxMod.sSpxx.GetVVInfo(ds, "and (not(IS_SUPPLIER=1 or IS_PRODUCER=1))")
                    Dim lst As New List(Of String())
                    For Each row As DataRow In ds.VVINFO.Rows
                        ' Rows without VV_ID are left out. A contact with VV号 101 becomes Name 101
                        ' and Text "its name(101)".
                        If Not row.IsNull("VV_ID") Then lst.Add(New String() {row("VV_ID").ToString, row("VV_NAME").ToString & "(" & row("VV_ID").ToString & ")"})
                    Next
                    bizSetChildNodes(nodesFriend(0), lst)
                End If
                Dim nodesCo() As TreeNode = tvIn.Nodes.Find("VV_SUPPLIER", False)
                If nodesCo.Length > 0 Then
                    Dim ds As New libSpxx.dsVVInfo
                    ds = sSpxxMod.sSpxx.GetVVInfo(ds, "and (IS_SUPPLIER=1 or IS_PRODUCER=1)")
                    Dim lst As New List(Of String())
                    Dim lstNames As New List(Of String)
                    For Each row As DataRow In ds.VVINFO.Rows
                        Dim strName As String = row("CO_NAME").ToString
                        ' Suppliers are grouped by company: several entries of one CO_NAME give a
                        ' single node, and a blank CO_NAME gives none. The duplicate test is
                        ' case-sensitive.
                        If strName <> "" AndAlso Not lstNames.Contains(strName) Then
                            lstNames.Add(strName)
                            lst.Add(New String() {strName, strName})
                        End If
                    Next
                    bizSetChildNodes(nodesCo(0), lst)
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            Finally
                bFriendTreeBusy = False
            End Try
        End Sub

        ''' <summary>
        ''' 联系人列表 of one tree node: ALL (or "") every entry, VV_SUPPLIER suppliers and producers,
        ''' VV_FRIEND contacts, NONE the entries not classified yet.
        ''' </summary>
        Public Sub bizFriendGetDsVVInfoByNodeName(ByVal strNodeName As String, ByVal dsVVInfoIn As libSpxx.dsVVInfo)
            Try
                Dim strWhere As String
                Select Case strNodeName
                    ' The SQL fragments below are the same ones the tree uses for its two groups,
                    ' so a node's list matches its children.
                    Case "VV_SUPPLIER" : strWhere = "and (IS_SUPPLIER=1 or IS_PRODUCER=1)"
                    ' By SQL three-valued logic, a row with a NULL flag makes not(...) unknown, so
                    ' VV_FRIEND holds only rows whose flags are both set and neither is 1. Rows
                    ' with both flags NULL appear under NONE instead.
                    Case "VV_FRIEND" : strWhere = "and (not(IS_SUPPLIER=1 or IS_PRODUCER=1))"
                    Case "NONE" : strWhere = "and (IS_SUPPLIER is null and IS_PRODUCER is null)"
                    ' ALL, the empty name and any other name add no condition, so every entry is
                    ' listed.
                    Case Else : strWhere = ""
                End Select
                sSpxxMod.sSpxx.GetVVInfo(dsVVInfoIn, strWhere)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>Copies the listed contacts whose VV号, name, phones, mail, company or address contain the keyword into dtOut.</summary>
        Public Sub bizFriendFilterByKeyword(ByVal strKey As String, ByVal dsVVInfoIn As libSpxx.dsVVInfo, ByVal dtOut As DataTable)
            Try
                If strKey Is Nothing Then strKey = ""
                strKey = strKey.Trim
                ' dtOut is emptied on every call. Its columns are copied from VVINFO only the
                ' first time, while it has none, and later calls reuse them.
                dtOut.Clear()
                If dtOut.Columns.Count = 0 Then
                    dtOut.TableName = dsVVInfoIn.VVINFO.TableName
                    For Each col As DataColumn In dsVVInfoIn.VVINFO.Columns
                        dtOut.Columns.Add(col.ColumnName, col.DataType)
                    Next
                End If
                Dim strCols() As String = {"VV_ID", "VV_NAME", "VV_MOBILE", "VV_TEL", "VV_MAIL", "CONT", "CO_NAME", "CO_ADDR"}
                For Each row As DataRow In dsVVInfoIn.VVINFO.Rows
                    ' An empty key makes bMatch start as True, so every row is copied without
                    ' testing any column.
                    Dim bMatch As Boolean = (strKey = "")
                    For Each strCol As String In strCols
                        If bMatch Then Exit For
                        ' The search columns missing from VVINFO are skipped. Matching ignores
                        ' case and is ordinal, so the key ab also matches AB.
                        If dsVVInfoIn.VVINFO.Columns.Contains(strCol) AndAlso row(strCol).ToString.IndexOf(strKey, StringComparison.OrdinalIgnoreCase) >= 0 Then bMatch = True
                    Next
                    ' ImportRow copies the row's values into dtOut, leaving the bound VVINFO row
                    ' untouched.
                    If bMatch Then dtOut.ImportRow(row)
                Next
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Deletes the selected contacts (the current row when none is selected), by VV号 and company;
        ''' several rows are confirmed once first. Returns the rows deleted, -1 on failure.
        ''' </summary>
        Public Function bizFriendDeleteContactData(ByVal dgvIn As DataGridView, ByVal dsVVInfoIn As libSpxx.dsVVInfo) As Integer
            Try
                Dim lstRows As New List(Of DataGridViewRow)
                ' The selected rows are copied into a list first, so the deletions below do not
                ' change the collection being walked.
                For Each r As DataGridViewRow In dgvIn.SelectedRows
                    lstRows.Add(r)
                Next
                ' With nothing selected, the current row stands in. It is deleted without a
                ' confirmation dialog, as is a single selected row.
                If lstRows.Count = 0 AndAlso dgvIn.CurrentRow IsNot Nothing Then lstRows.Add(dgvIn.CurrentRow)
                If lstRows.Count = 0 Then Return 0
                If lstRows.Count > 1 Then
                    If MsgBox("已选中" & lstRows.Count & "条联系人信息,确认删除?", MsgBoxStyle.YesNo, "联系人") <> MsgBoxResult.Yes Then Return 0
                End If
                Dim iDeleted As Integer = 0
                For Each r As DataGridViewRow In lstRows
                    ' Grid rows that are not bound to a DataRowView, such as the new-row
                    ' placeholder, are passed over.
                    Dim drv As DataRowView = TryCast(r.DataBoundItem, DataRowView)
                    If drv Is Nothing Then Continue For
                    Dim row As DataRow = drv.Row
                    Dim strCo As String = row("CO_NAME").ToString
                    Dim iRet As Integer
                    ' An entry without a VV号 is deleted by company name alone; otherwise both VV号
                    ' and company must match.
                    If row.IsNull("VV_ID") OrElse row("VV_ID").ToString = "" Then
                        iRet = sSpxxMod.sSpxx.DelVVInfoByCoName(strCo)
                    Else
                        iRet = sSpxxMod.sSpxx.DelVVInfoByVVIdAndCoName(row("VV_ID").ToString, strCo)
                    End If
                    If iRet > 0 Then
                        iDeleted += 1
                        ' The log text reads the row's fields, so it has to come before
                        ' row.Delete, after which they can no longer be read.
                        sLog.AddLog("删除联系人:" & row("VV_NAME").ToString & "(" & row("VV_ID").ToString & ")" & strCo, bizCurVVId(), "")
                        row.Delete()
                    End If
                Next
                ' AcceptChanges makes the deletions final in the dataset, so the grid drops those
                ' rows. Entries the store did not delete stay listed.
                If dsVVInfoIn IsNot Nothing Then dsVVInfoIn.AcceptChanges()
                Return iDeleted
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' The column order of the template and the export. The export writes the contact fields in
        ''' this same order (name, QQ/other contact, mail, company, phone, mobile, address), and the
        ''' import combos offer these names first.
        ''' </summary>
        Private Shared ReadOnly strVVCsvFields() As String = {"用户名", "QQ", "邮箱", "商户名", "固话", "手机", "地址"}

        ''' <summary>
        ''' 导出联系人: writes the listed contacts to a CSV (VVID and the import columns). Without a
        ''' file name the user picks one, handed back in strFile. Returns the contacts written.
        ''' </summary>
        Public Function bizFriendExportContactDataToCsv(ByVal dsVVInfoIn As libSpxx.dsVVInfo, ByRef strFile As String) As Integer
            Try
                ' strFile is ByRef, so the name picked in the dialog goes back to the caller. When
                ' no name comes back, nothing is written and 0 is returned.
                If String.IsNullOrEmpty(strFile) Then strFile = bizAskSaveCsv("联系人信息.csv")
                If String.IsNullOrEmpty(strFile) Then Return 0
                Dim lst As New List(Of String())
                Dim head As New List(Of String)
                head.Add("VVID")
                head.AddRange(strVVCsvFields)
                lst.Add(head.ToArray)
                For Each row As DataRow In dsVVInfoIn.VVINFO.Rows
                    ' Rows still marked Deleted are skipped, because their values can no longer be
                    ' read.
                    If row.RowState = DataRowState.Deleted Then Continue For
                    ' Each array must keep the header's order: VVID first, then the seven fields
                    ' of strVVCsvFields.
                    lst.Add(New String() {row("VV_ID").ToString, row("VV_NAME").ToString, row("CONT").ToString, row("VV_MAIL").ToString,
                                          row("CO_NAME").ToString, row("VV_TEL").ToString, row("VV_MOBILE").ToString, row("CO_ADDR").ToString})
                Next
                bizWriteCsv(strFile, lst)
                ' The header line is not counted: 3 contacts give 4 lines written and a return of
                ' 3.
                Return lst.Count - 1
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>导出联系人导入模板 (header line only); returns the file written.</summary>
        Public Function bizFriendExportContactMbForCsv(Optional ByVal strFile As String = "") As String
            Return bizCsvTemplate(strFile, "联系人导入模板.csv", strVVCsvFields, "联系人")
        End Function

        ''' <summary>读取要导入的联系人CSV (a missing file name opens the file dialog); returns the rows read.</summary>
        Public Function bizFriendImportContactFromCsv(ByRef strFile As String, ByVal dsIn As DataSet) As Integer
            Return bizCsvOpen(strFile, dsIn, "VVINFO", "联系人")
        End Function

        ''' <summary>字段对应 of the contact import: fills the seven mapping combos.</summary>
        Public Sub bizFriendImportContactShowFields(ByVal dsIn As DataSet, ByVal cbxVVName As ComboBox, ByVal cbxVVQQ As ComboBox,
                                                    ByVal cbxVVEmail As ComboBox, ByVal cbxCOName As ComboBox, ByVal cbxVVTel As ComboBox,
                                                    ByVal cbxVVMobile As ComboBox, ByVal cbxCOAddr As ComboBox)
            ' Each list starts with the header the template and export write, followed by other
            ' names a file may use for the same field.
            bizShowCsvFields(dsIn, cbxVVName, "用户名", "姓名", "联系人", "VV_NAME")
            bizShowCsvFields(dsIn, cbxVVQQ, "QQ", "其它联系", "CONT")
            bizShowCsvFields(dsIn, cbxVVEmail, "邮箱", "电子邮件", "Email", "VV_MAIL")
            bizShowCsvFields(dsIn, cbxCOName, "商户名", "单位名称", "公司", "CO_NAME")
            bizShowCsvFields(dsIn, cbxVVTel, "固话", "电话", "VV_TEL")
            bizShowCsvFields(dsIn, cbxVVMobile, "手机", "VV_MOBILE")
            bizShowCsvFields(dsIn, cbxCOAddr, "地址", "CO_ADDR")
        End Sub

        ''' <summary>
        ''' 联系人入库: one VVINFO row per file row (a new local VV号 each, not classified), skipping rows
        ''' without a name and company and names already stored; logged with progress. Returns the rows added.
        ''' </summary>
        Public Function bizFriendImportContactIntoDb(ByVal dsIn As DataSet, ByVal pbIn As ToolStripProgressBar, ByVal rtbIn As RichTextBox,
                                                     ByVal cbxVVName As ComboBox, ByVal cbxVVQQ As ComboBox, ByVal cbxVVEmail As ComboBox,
                                                     ByVal cbxCOName As ComboBox, ByVal cbxVVTel As ComboBox, ByVal cbxVVMobile As ComboBox,
                                                     ByVal cbxCOAddr As ComboBox) As Integer
            Dim iAdded As Integer = 0
            Dim iSkipped As Integer = 0
            Try
                ' Nothing is imported until bizFriendImportContactFromCsv has filled dsIn; only
                ' its first table is read.
                If dsIn Is Nothing OrElse dsIn.Tables.Count = 0 Then
                    bizLogLine(rtbIn, "请先选择导入文件")
                    Return 0
                End If
                Dim dt As DataTable = dsIn.Tables(0)
                If pbIn IsNot Nothing Then
                    pbIn.Minimum = 0
                    ' The maximum is at least 1, so an empty file still leaves the bar with a
                    ' valid range.
                    pbIn.Maximum = Math.Max(dt.Rows.Count, 1)
                    pbIn.Value = 0
                End If
                ' The operator VV号 is read once and used as CZY on every row and on the closing
                ' log entry.
                Dim strVVId As String = bizCurVVId()
                Dim iLine As Integer = 0
                For Each rowIn As DataRow In dt.Rows
                    iLine += 1
                    Dim strName As String = bizCsvValue(rowIn, cbxVVName)
                    Dim strCo As String = bizCsvValue(rowIn, cbxCOName)
                    ' A row is taken if it has a name or a company; only rows lacking both are
                    ' skipped.
                    If strName = "" AndAlso strCo = "" Then
                        bizLogLine(rtbIn, "第" & iLine & "行: 用户名和商户名为空,跳过")
                        iSkipped += 1
                    ElseIf strName <> "" AndAlso sSpxxMod.sSpxx.IsExistVVInfoByVVName(strName) Then
                        bizLogLine(rtbIn, "第" & iLine & "行: " & strName & "已存在,跳过")
                        iSkipped += 1
                    Else
                        Dim ds As New libSpxx.dsVVInfo
                        Dim row As libSpxx.dsVVInfo.VVINFORow = ds.VVINFO.NewVVINFORow
                        ' Each accepted row gets its own new VV号. The supplier and producer flags
                        ' are not set here.
                        row.VV_ID = sSpxxMod.sSpxx.GetVVInfoNewVVID()
                        row.VV_NAME = strName
                        row.CONT = bizCsvValue(rowIn, cbxVVQQ)
                        row.VV_MAIL = bizCsvValue(rowIn, cbxVVEmail)
                        row.CO_NAME = strCo
                        row.VV_TEL = bizCsvValue(rowIn, cbxVVTel)
                        row.VV_MOBILE = bizCsvValue(rowIn, cbxVVMobile)
                        row.CO_ADDR = bizCsvValue(rowIn, cbxCOAddr)
                        row.CZY = strVVId
                        row.CRDATE = Now
                        ' The row is attached to a fresh dsVVInfo before it goes to
                        ' InsertVVInfoByRow, one dataset per file row.
                        ds.VVINFO.AddVVINFORow(row)
                        If sSpxxMod.sSpxx.InsertVVInfoByRow(row) > 0 Then
                            iAdded += 1
                            bizLogLine(rtbIn, "第" & iLine & "行: " & strName & " " & strCo & " 导入成功")
                        Else
                            iSkipped += 1
                            bizLogLine(rtbIn, "第" & iLine & "行: " & strName & " 导入失败")
                        End If
                    End If
                    ' iLine never exceeds the row count, and Math.Min also keeps the value within
                    ' the bar's Maximum.
                    If pbIn IsNot Nothing Then pbIn.Value = Math.Min(iLine, pbIn.Maximum)
                Next
                bizLogLine(rtbIn, "导入完成: 成功" & iAdded & "条, 跳过" & iSkipped & "条")
                sLog.AddLog("导入联系人信息" & iAdded & "条", strVVId, "")
            Catch ex As Exception
                ' On an exception the loop stops. Rows already inserted stay in the database, and
                ' their count is still returned below.
                clsTTrace.TraceError(ex)
                bizLogLine(rtbIn, "出错了:" & ex.Message)
            End Try
            Return iAdded
        End Function
#End Region

#Region "数据邮件"
        ''' <summary>The other name a kind of data mail is sent under (出货单 SP_CKKD / 销售单据 T_DM_SpXs, 商品信息 T_DM_Spxx / XQ).</summary>
        Private Shared Function bizDMailPartner(ByVal tp As libUser.clsTVVReg.DMailType) As libUser.clsTVVReg.DMailType
            Select Case tp
                ' Kinds are mapped in pairs: T_DM_SpXs and SP_CKKD to each other, T_DM_Spxx to XQ.
                ' Every other kind, XQ included, maps to T_DM_Spxx.
                Case libUser.clsTVVReg.DMailType.T_DM_SpXs : Return libUser.clsTVVReg.DMailType.SP_CKKD
                Case libUser.clsTVVReg.DMailType.SP_CKKD : Return libUser.clsTVVReg.DMailType.T_DM_SpXs
                Case libUser.clsTVVReg.DMailType.T_DM_Spxx : Return libUser.clsTVVReg.DMailType.XQ
                Case Else : Return libUser.clsTVVReg.DMailType.T_DM_Spxx
            End Select
        End Function

        ''' <summary>收到的数据邮件 of one kind (and of the name it is also sent under) into dsDmailIn.DMAIL; returns the mails.</summary>
        Public Function bizDMailDoDmailList(ByVal dsDmailIn As libUser.dsDmail, ByVal tp As libUser.clsTVVReg.DMailType, ByVal dgvIn As DataGridView) As Integer
            Try
                Dim strVVId As String = bizCurVVId()
                ' This call's return is not used; the count returned below is taken from the
                ' merged table.
                sUserMod.sVVUser.GetDMailList(dsDmailIn, strVVId, tp)
                Dim dsOther As New libUser.dsDmail
                ' The partner kind is read into a separate dataset and merged only when it holds
                ' mails, so one list shows a kind under both of its names.
                If sUserMod.sVVUser.GetDMailList(dsOther, strVVId, bizDMailPartner(tp)) > 0 Then
                    dsDmailIn.DMAIL.Merge(dsOther.DMAIL)
                    ' AcceptChanges stops the merged rows from counting as pending additions in
                    ' the bound list.
                    dsDmailIn.DMAIL.AcceptChanges()
                End If
                If dgvIn IsNot Nothing Then dgvIn.Refresh()
                Return dsDmailIn.DMAIL.Rows.Count
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>The mails ticked in the list (IsSelected "True"), after the grid's pending edit is committed.</summary>
        Private Shared Function bizDMailSelected(ByVal dsDmailIn As libUser.dsDmail, ByVal dgvIn As DataGridView) As List(Of libUser.dsDmail.DMAILRow)
            If dgvIn IsNot Nothing Then
                ' EndEdit commits a checkbox the user has just clicked, and EndCurrentEdit pushes
                ' it into the DataRow. Without both, the last tick would not be seen in
                ' IsSelected.
                dgvIn.EndEdit()
                If dgvIn.BindingContext IsNot Nothing AndAlso dgvIn.DataSource IsNot Nothing Then
                    Try
                        ' A failure to end the edit is ignored, so the ticks already stored are
                        ' still read.
                        dgvIn.BindingContext(dgvIn.DataSource, dgvIn.DataMember).EndCurrentEdit()
                    Catch ex As Exception
                    End Try
                End If
            End If
            Dim lst As New List(Of libUser.dsDmail.DMAILRow)
            For Each row As libUser.dsDmail.DMAILRow In dsDmailIn.DMAIL.Rows
                ' The value is compared as text: a Boolean True reads "True", while False or
                ' DBNull leave the mail unselected.
                If row.RowState <> DataRowState.Deleted AndAlso row("IsSelected").ToString = "True" Then lst.Add(row)
            Next
            Return lst
        End Function

        ''' <summary>删除 the ticked mails; returns how many went, the status label says so.</summary>
        Public Function bizDMailDoDmailDelete(ByVal dsDmailIn As libUser.dsDmail, ByVal dgvIn As DataGridView, ByVal lblIn As ToolStripStatusLabel) As Integer
            Dim iCount As Integer = 0
            Try
                Dim lst As List(Of libUser.dsDmail.DMAILRow) = bizDMailSelected(dsDmailIn, dgvIn)
                If lst.Count = 0 Then
                    If lblIn IsNot Nothing Then lblIn.Text = "请选择要删除的数据邮件"
                    Return 0
                End If
                For Each row As libUser.dsDmail.DMAILRow In lst
                    ' The count adds up what DeleteDMail reports for each mail. The rows stay in
                    ' dsDmailIn, so the list shows them until it is reloaded.
                    iCount += sUserMod.sVVUser.DeleteDMail(row.CZID)
                Next
                If lblIn IsNot Nothing Then lblIn.Text = "已删除数据邮件" & iCount & "封"
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                If lblIn IsNot Nothing Then lblIn.Text = "删除出错:" & ex.Message
            End Try
            Return iCount
        End Function

        ''' <summary>
        ''' Goods of a data mail into 商品信息: barcodes already stored are skipped; the sender's goods ID is
        ''' kept when it is free (so a later 出货单 of the same goods matches). Returns the goods added.
        ''' </summary>
        Private Function bizDMailImportSpxx(ByVal dtIn As DataTable) As Integer
            Dim iAdded As Integer = 0
            Dim dsLocal As New libSpxx.dsSpxx
            Dim dsCheck As New libSpxx.dsSpxx
            ' dsLocal only provides new rows; they are never added to its table, each going
            ' straight to InsertLocalSpxxByRow.
            For Each rowIn As DataRow In dtIn.Rows
                Dim strSptm As String = rowIn("商品条码").ToString
                ' Goods with an empty barcode, or a barcode already in 商品信息, are skipped and not
                ' counted.
                If strSptm = "" OrElse sSpxxMod.sSpxx.IsExistLocalSpxxFindByBarcode(strSptm) Then Continue For
                Dim row As libSpxx.dsSpxx.商品信息Row = dsLocal.商品信息.New商品信息Row
                For Each col As DataColumn In dsLocal.商品信息.Columns
                    ' Only columns present in the mail and non-null are copied. A value that
                    ' cannot be assigned is dropped by the empty Catch, leaving that column at its
                    ' default.
                    If dtIn.Columns.Contains(col.ColumnName) AndAlso Not rowIn.IsNull(col.ColumnName) Then
                        Try
                            row(col.ColumnName) = rowIn(col.ColumnName)
                        Catch ex As Exception
                        End Try
                    End If
                Next
                Dim strCzid As String = rowIn("操作ID").ToString
                ' The sender's 操作ID is kept unless it is empty or already used here; in that case
                ' a new ID from GetCzID("311") is used.
                If strCzid = "" OrElse sSpxxMod.sSpxx.IsExistLocalSpxxFindByCzid(dsCheck, strCzid) Then strCzid = sSpxxMod.sSpxx.GetCzID("311")
                row.操作ID = strCzid
                ' Goods sent without prices, whose price columns were cleared by
                ' bizDMailSendSpxxToVVUser, get a sale price of 0 here.
                If row.Is预设售价Null Then row.预设售价 = 0
                row.操作员 = bizCurVVId()
                row.操作时间 = Now
                If sSpxxMod.sSpxx.InsertLocalSpxxByRow(row) > 0 Then iAdded += 1
            Next
            Return iAdded
        End Function

        ''' <summary>
        ''' A received 出货单 (sale lines of the sender) becomes purchase lines here: one 商品采购 line
        ''' with its stock movement per sale line, at the sender's discounted price. Returns the lines.
        ''' </summary>
        Private Function bizDMailImportSpxs(ByVal dtIn As DataTable) As Integer
            Dim iAdded As Integer = 0
            Dim dsCg As New libSpxx.dsSpcg
            Dim strVVId As String = bizCurVVId()
            For Each rowIn As DataRow In dtIn.Rows
                Dim row As libSpxx.dsSpcg.商品采购Row = dsCg.商品采购.New商品采购Row
                ' Each purchase line gets its own new 操作ID, while the sender's 销售操作ID goes into
                ' 进货单操作ID below, so the lines of one sale stay grouped.
                row.操作ID = sSpxxMod.sSpxx.GetCzID("311")
                row.门市编号 = strVVId
                ' Both the barcode and the goods ID take the sender's 商品操作ID. This matches goods
                ' that bizDMailImportSpxx stored under the sender's ID.
                row.商品条码 = rowIn("商品操作ID").ToString
                row.商品操作ID = rowIn("商品操作ID").ToString
                row.参考进价 = bizToDec(rowIn("折后金额").ToString, 0)
                ' The last price is read before this line is inserted, so it reflects the previous
                ' local purchase of the goods.
                row.上次进价 = sSpxxMod.sSpxx.GetLocalSpcgLastPriceBySpCzid(row.商品操作ID)
                ' The quantity is made positive and then rounded by CInt: a sold -2 becomes 2, and
                ' 2.6 becomes 3.
                row.数量 = CInt(Math.Abs(bizToDec(rowIn("销售数量").ToString, 0)))
                row.进货单操作ID = rowIn("销售操作ID").ToString
                row.删除标志 = 0
                row.操作员 = strVVId
                row.操作时间 = Now
                If sSpxxMod.sSpxx.InsertLocalSpcgByRow(row) > 0 Then iAdded += 1
            Next
            Return iAdded
        End Function

        ''' <summary>
        ''' 下载 the ticked mails into the local database (goods into 商品信息, 出货单 lines as purchases
        ''' with stock movements) and removes each mail once its rows are in. Returns the mails taken.
        ''' </summary>
        Public Function bizDMailDoDmailDownload(ByVal dsDmailIn As libUser.dsDmail, ByVal dgvIn As DataGridView, ByVal lblIn As ToolStripStatusLabel) As Integer
            Dim iMails As Integer = 0
            Dim iRows As Integer = 0
            Try
                Dim lst As List(Of libUser.dsDmail.DMAILRow) = bizDMailSelected(dsDmailIn, dgvIn)
                If lst.Count = 0 Then
                    If lblIn IsNot Nothing Then lblIn.Text = "请选择要下载的数据邮件"
                    Return 0
                End If
                For Each row As libUser.dsDmail.DMAILRow In lst
                    ' One mail is fetched and imported at a time, so an exception stops the loop
                    ' with the earlier mails already taken in and deleted.
                    Dim ds As DataSet = sUserMod.sVVUser.GetDMailData(row)
                    Dim iIn As Integer = 0
                    ' A mail holding a POS销售商品 table goes only through the purchase path, even if
                    ' it also has 商品信息. A mail with neither table imports nothing.
                    If ds.Tables.Contains("POS销售商品") Then
                        iIn = bizDMailImportSpxs(ds.Tables("POS销售商品"))
                    ElseIf ds.Tables.Contains("商品信息") Then
                        iIn = bizDMailImportSpxx(ds.Tables("商品信息"))
                    End If
                    iRows += iIn
                    ' The mail is deleted once its import returns, even when no row was taken, for
                    ' example when every barcode already exists.
                    sUserMod.sVVUser.DeleteDMail(row.CZID)
                    iMails += 1
                    sLog.AddLog("下载数据邮件:" & row.CZID & ",导入" & iIn & "条", bizCurVVId(), "")
                Next
                If lblIn IsNot Nothing Then lblIn.Text = "已下载数据邮件" & iMails & "封,导入" & iRows & "条"
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                If lblIn IsNot Nothing Then lblIn.Text = "下载出错:" & ex.Message
            End Try
            Return iMails
        End Function

        ''' <summary>
        ''' 寄送商品信息: the goods ticked in the grid (column colSelect), with or without their prices,
        ''' as a data mail to each VV号 of "101,205,"; the sending is charged once.
        ''' </summary>
        Public Function bizDMailSendSpxxToVVUser(ByVal strReceivers As String, ByVal dgvIn As DataGridView, ByVal dsSpxxIn As libSpxx.dsSpxx,
                                                 ByVal bSendPrice As Boolean, ByVal strMemo As String) As clsTResult.rltDmailSpxx
            Dim rlt As New clsTResult.rltDmailSpxx
            Try
                ' The receivers are a comma list such as 101,205,. With the commas removed nothing
                ' must be left blank, so "," alone counts as no receiver.
                If strReceivers Is Nothing OrElse strReceivers.Replace(",", "").Trim = "" Then
                    rlt.iReturn = -1 : rlt.strReturn = "请选择接收人" : Return rlt
                End If
                Dim dsSend As New libSpxx.dsSpxx
                ' EndEdit commits a tick the user has just made, so its colSelect value is read
                ' below.
                dgvIn.EndEdit()
                For Each r As DataGridViewRow In dgvIn.Rows
                    Dim o As Object = Nothing
                    If dgvIn.Columns.Contains("colSelect") Then o = r.Cells("colSelect").Value
                    ' Only rows whose colSelect value reads "True" are sent; unticked, empty and
                    ' DBNull cells are passed over.
                    If o Is Nothing OrElse o Is DBNull.Value OrElse o.ToString <> "True" Then Continue For
                    Dim drv As DataRowView = TryCast(r.DataBoundItem, DataRowView)
                    ' ImportRow copies the bound row into dsSend, so clearing prices below touches
                    ' only the copies, never the goods list on screen.
                    If drv IsNot Nothing Then dsSend.商品信息.ImportRow(drv.Row)
                Next
                If dsSend.商品信息.Rows.Count = 0 Then
                    rlt.iReturn = -1 : rlt.strReturn = "请选择要寄送的商品" : Return rlt
                End If
                If Not bSendPrice Then
                    ' Without bSendPrice, every listed price column that exists is set to DBNull
                    ' on each copy before sending.
                    For Each strCol As String In New String() {"预设进价", "预设售价", "上次进货价", "商品成本价", "会员特价", "商品特价"}
                        If dsSend.商品信息.Columns.Contains(strCol) Then
                            For Each row As DataRow In dsSend.商品信息.Rows
                                row(strCol) = DBNull.Value
                            Next
                        End If
                    Next
                End If
                ' AcceptChanges leaves the copied rows unchanged rather than pending edits before
                ' they are handed to SendDMail.
                dsSend.AcceptChanges()
                ' The connection is checked only after the selection is built, so an empty
                ' selection is reported first.
                If Not IsDbReady Then
                    rlt.iReturn = -1 : rlt.strReturn = "无法连接网络服务器,请检查网络状态" : Return rlt
                End If
                Dim strVVId As String = bizCurVVId()
                rlt.iReturn = sUserMod.sVVUser.SendDMail(strVVId, strReceivers, dsSend, libUser.clsTVVReg.DMailType.T_DM_Spxx, strMemo)
                If rlt.iReturn > 0 Then
                    ' The charge runs once per call after a successful send, with the whole
                    ' receivers string, whatever the number of mails.
                    sUserMod.sVVUser.AddSpends_DMailSpxx(strVVId, strReceivers)
                    rlt.strReturn = "成功发送数据邮件" & rlt.iReturn & "封,商品" & dsSend.商品信息.Rows.Count & "条"
                    sLog.AddLog(rlt.strReturn, strVVId, strReceivers)
                Else
                    rlt.strReturn = "发送失败,请检查接收人VV号:" & strReceivers
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iReturn = -1
                rlt.strReturn = "出错了:" & ex.Message
            End Try
            Return rlt
        End Function
#End Region

#Region "查询统计与报表"
        ''' <summary>The day a date text names (the pickers' short date), or dDefault when it names none.</summary>
        Private Shared Function bizParseDay(ByVal strDate As String, ByVal dDefault As Date) As Date
            Dim d As Date
            ' Only the day part is kept, so any time in the text is dropped. Text that does not
            ' parse, or is null, falls back to dDefault's day.
            If strDate IsNot Nothing AndAlso Date.TryParse(strDate.Trim, d) Then Return d.Date
            Return dDefault.Date
        End Function

        ''' <summary>Parameters @d1 (first day 00:00) and @d2 (the day after the last day).</summary>
        Private Shared Function bizDayParas(ByVal strStart As String, ByVal strEnd As String) As List(Of SqlParameter)
            Dim lst As New List(Of SqlParameter)
            ' An unreadable start falls back to a default early day, and an unreadable end to
            ' today.
            lst.Add(bizPara("@d1", SqlDbType.DateTime, bizParseDay(strStart, New Date(1900, 1, 1))))
            ' @d2 is the day after the last day and the queries compare with "<@d2", so a record
            ' at 23:59 on the last day is included and the next day is not.
            lst.Add(bizPara("@d2", SqlDbType.DateTime, bizParseDay(strEnd, Today).AddDays(1)))
            Return lst
        End Function

        ''' <summary>The category and keyword conditions on goods alias b, with their parameters.</summary>
        Private Function bizSpxxFilterSql(ByVal strSplb As String, ByVal strKey As String, ByVal lstParas As List(Of SqlParameter)) As String
            Dim strSql As String = ""
            If strSplb IsNot Nothing AndAlso strSplb.Trim <> "" Then
                ' The category must match exactly; a blank category adds no condition.
                strSql &= " and b.所属类别=@splb"
                lstParas.Add(bizPara("@splb", SqlDbType.VarChar, strSplb.Trim))
            End If
            If strKey IsNot Nothing AndAlso strKey.Trim <> "" Then
                ' The barcode test is a suffix match (%key), so the key 1234 finds barcodes ending
                ' in 1234. Shortcode and name are matched anywhere. Since names are stored
                ' encrypted, @enc also matches a name equal to the whole key once encrypted.
                strSql &= " and (b.商品条码 like @tm or b.商品简码 like @key or b.商品名称 like @key or b.商品名称=@enc)"
                lstParas.Add(bizPara("@tm", SqlDbType.VarChar, "%" & strKey.Trim))
                lstParas.Add(bizPara("@key", SqlDbType.NVarChar, "%" & strKey.Trim & "%"))
                lstParas.Add(bizPara("@enc", SqlDbType.VarChar, sEncry.EncryptString(strKey.Trim)))
            End If
            ' The returned fragment starts with " and" and goes after the WHERE conditions. Its
            ' parameters are added to lstParas, so the caller has to fill with that same list.
            Return strSql
        End Function

        Private Function bizFillAndDecrypt(ByVal dsIn As DataSet, ByVal strTable As String, ByVal strSql As String, ByVal lstParas As List(Of SqlParameter)) As Integer
            ' Goods names come back encrypted, so bizDecryptSpmc runs on the filled table; the row
            ' count from the fill is returned unchanged.
            Dim iCount As Integer = bizLocalFill(dsIn, strTable, strSql, lstParas.ToArray)
            bizDecryptSpmc(dsIn.Tables(strTable))
            Return iCount
        End Function

        ''' <summary>进货查询明细: the purchase lines of the date range, category and keyword (table 商品采购); returns the rows.</summary>
        Public Function bizGetCxSpcgDay(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                ' Purchases are limited to the current company, gVvCoId read as a decimal (0 when
                ' it is not a number). The sales and stock queries have no such condition.
                lst.Add(bizPara("@co", SqlDbType.Decimal, bizToDec(sSpxxMod.sSpxx.gVvCoId, 0)))
                Dim strSql As String = "select a.操作ID,b.商品条码,b.商品名称,a.参考进价,a.数量,a.上次进价,a.参考进价*a.数量 as 进货金额,a.操作时间,a.操作员" &
                    " from 商品采购 a,商品信息 b where a.商品操作ID=b.操作ID and a.操作时间>=@d1 and a.操作时间<@d2 and a.CO_ID=@co" &
                    " and (a.删除标志 is null or a.删除标志=0)" & bizSpxxFilterSql(strSplb, strKey, lst) & " order by a.操作时间,a.操作ID"
                Return bizFillAndDecrypt(dsIn, "商品采购", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>进货查询统计: purchase quantity and amount per goods for the same filter (table 商品信息).</summary>
        Public Function bizGetCxSpcgDayTj(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                lst.Add(bizPara("@co", SqlDbType.Decimal, bizToDec(sSpxxMod.sSpxx.gVvCoId, 0)))
                ' Rows are grouped by goods: two purchases of 3 and 2 at price 10 and 12 give a
                ' quantity of 5 and an amount of 54.
                Dim strSql As String = "select b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色,sum(a.数量) as 采购数量,sum(a.数量*a.参考进价) as 采购金额" &
                    " from 商品采购 a,商品信息 b where a.商品操作ID=b.操作ID and a.操作时间>=@d1 and a.操作时间<@d2 and a.CO_ID=@co" &
                    " and (a.删除标志 is null or a.删除标志=0)" & bizSpxxFilterSql(strSplb, strKey, lst) &
                    " group by b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色 order by b.商品条码"
                Return bizFillAndDecrypt(dsIn, "商品信息", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>销售查询明细: the sale lines of the date range (by 销售日期), category and keyword (table POS销售商品).</summary>
        Public Function bizGetCxSpxsDay(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                ' The date range applies to the sale header's 销售日期. 折后金额 is read as the discounted
                ' unit price, and 销售总金额 holds the line total.
                Dim strSql As String = "select c.操作ID,c.销售日期,b.商品条码,b.商品名称,b.商品单位,a.销售单价,a.打折率,a.折后金额 as 折后单价,a.销售数量,a.销售总金额,a.操作员" &
                    " from POS销售商品 a,商品信息 b,POS销售单 c where a.商品操作ID=b.操作ID and a.销售操作ID=c.操作ID and c.销售日期>=@d1 and c.销售日期<@d2" &
                    bizSpxxFilterSql(strSplb, strKey, lst) & " order by c.销售日期,c.操作ID"
                Return bizFillAndDecrypt(dsIn, "POS销售商品", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>销售查询统计: sold quantity and amount per goods for the same filter (table 商品信息).</summary>
        Public Function bizGetCxSpxsDayTj(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                Dim strSql As String = "select b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色,sum(a.销售数量) as 销售数量,sum(a.销售总金额) as 销售总金额" &
                    " from POS销售商品 a,商品信息 b,POS销售单 c where a.商品操作ID=b.操作ID and a.销售操作ID=c.操作ID and c.销售日期>=@d1 and c.销售日期<@d2" &
                    bizSpxxFilterSql(strSplb, strKey, lst) &
                    " group by b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色 order by b.商品条码"
                Return bizFillAndDecrypt(dsIn, "商品信息", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>库存查询明细: the stock movements of the date range, category and keyword (table 库存信息).</summary>
        Public Function bizGetCxKcxxDay(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                Dim strSql As String = "select a.操作ID,b.商品条码,b.商品名称,b.所属类别,a.原有库存,a.变动原因,a.变动数量,a.库存数量,a.预设售价,a.操作员,a.操作时间" &
                    " from 库存信息 a,商品信息 b where a.商品操作ID=b.操作ID and a.操作时间>=@d1 and a.操作时间<@d2" &
                    bizSpxxFilterSql(strSplb, strKey, lst) & " order by a.操作时间,a.操作ID"
                Return bizFillAndDecrypt(dsIn, "库存信息", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>库存查询统计: the stock of each goods at the end of the last day (sum of its movements), with its value at the sale price (table 库存信息).</summary>
        Public Function bizGetCxKcxxDayTj(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strSplb As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                ' The first parameter, @d1, is removed, so only the end day counts: stock is the
                ' sum of every movement before @d2. Movements of +10 and -3 give 7, worth 35 at a
                ' sale price of 5.
                lst.RemoveAt(0)
                ' max(b.预设售价) only lifts the goods' single price into the grouped row, since b has
                ' one price per goods.
                Dim strSql As String = "select b.操作ID,b.商品条码,b.商品名称,b.所属类别,sum(a.变动数量) as 库存数量,max(b.预设售价) as 预设售价,sum(a.变动数量)*max(b.预设售价) as 库存金额" &
                    " from 库存信息 a,商品信息 b where a.商品操作ID=b.操作ID and a.操作时间<@d2" &
                    bizSpxxFilterSql(strSplb, strKey, lst) & " group by b.操作ID,b.商品条码,b.商品名称,b.所属类别 order by b.商品条码"
                Return bizFillAndDecrypt(dsIn, "库存信息", strSql, lst)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>进货原始单据查询: the purchase documents entered in the date range whose document number or supplier contain the keyword (table 进货单).</summary>
        Public Function bizGetCxJhdDay(ByVal dsIn As DataSet, ByVal strStart As String, ByVal strEnd As String, ByVal strKey As String) As Integer
            Try
                Dim lst As List(Of SqlParameter) = bizDayParas(strStart, strEnd)
                ' The keyword searches the supplier ID as stored, and no names are decrypted,
                ' since this table holds no goods names. The range uses 操作时间, the entry time, not
                ' 进货日期.
                Dim strSql As String = "select 操作ID,供货商操作ID as 供货商,进货日期,应付金额,实付金额,原始单据号,操作员,操作时间 from 进货单" &
                    " where 操作时间>=@d1 and 操作时间<@d2"
                If strKey IsNot Nothing AndAlso strKey.Trim <> "" Then
                    strSql &= " and (原始单据号 like @key or 供货商操作ID like @key)"
                    lst.Add(bizPara("@key", SqlDbType.NVarChar, "%" & strKey.Trim & "%"))
                End If
                strSql &= " order by 操作时间,操作ID"
                Return bizLocalFill(dsIn, "进货单", strSql, lst.ToArray)
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>Hands a filled DataSet to a report's binding source, keeping its DataMember.</summary>
        Private Shared Sub bizBindReport(ByVal bsIn As BindingSource, ByVal dsIn As DataSet, ByVal strTable As String)
            ' A DataMember already set on the binding source, for example by the report's design,
            ' is kept and applied again once the new DataSource is in place; the table name is
            ' only the fallback.
            Dim strMember As String = bsIn.DataMember
            If String.IsNullOrEmpty(strMember) Then strMember = strTable
            bsIn.DataSource = dsIn
            bsIn.DataMember = strMember
        End Sub

        ''' <summary>日销售统计报表: the sale headers (POS销售单) of the date range, by 销售日期; returns the sales.</summary>
        Public Function bizGetTjXsxxDay(ByVal strStart As String, ByVal strEnd As String, ByVal bsIn As BindingSource) As Integer
            Try
                Dim ds As New libSpxx.dsSpxs
                ' Each call fills a new dsSpxs and binds it, so the report never shows rows from
                ' an earlier range.
                Dim iCount As Integer = bizLocalFill(ds, "POS销售单", "select * from POS销售单 where 销售日期>=@d1 and 销售日期<@d2 order by 销售日期,操作ID",
                                                     bizDayParas(strStart, strEnd).ToArray)
                bizBindReport(bsIn, ds, "POS销售单")
                Return iCount
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>销售排行榜: sold quantity and amount per goods (POS销售商品, 操作ID = the goods) in the date range, largest amount first.</summary>
        Public Function bizGetTjXsxxTop(ByVal strStart As String, ByVal strEnd As String, ByVal bsIn As BindingSource) As Integer
            Try
                Dim ds As New libSpxx.dsSpxs
                ' Grouping is by goods ID alone, so max(商品名称) supplies a name. The goods ID is
                ' also written as 操作ID so it fills that column of the typed table.
                Dim iCount As Integer = bizLocalFill(ds, "POS销售商品",
                    "select a.商品操作ID as 操作ID,a.商品操作ID,max(a.商品名称) as 商品名称,sum(a.销售数量) as 销售数量,sum(a.销售总金额) as 销售总金额" &
                    " from POS销售商品 a,POS销售单 b where a.销售操作ID=b.操作ID and b.销售日期>=@d1 and b.销售日期<@d2" &
                    " group by a.商品操作ID order by 销售总金额 desc,销售数量 desc", bizDayParas(strStart, strEnd).ToArray)
                ' Names are decrypted after the fill, since the ranking reads them from POS销售商品
                ' where they are stored encrypted.
                bizDecryptSpmc(ds.POS销售商品)
                bizBindReport(bsIn, ds, "POS销售商品")
                Return iCount
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' 销售利润统计(图表), 库存变动报表: the stock movements (库存信息: reason, quantity, price) of the date range,
        ''' with the goods' barcode (库存信息.商品条码 holds the goods' 操作ID, as the stock queries join it).
        ''' </summary>
        Public Function bizGetTjXslrDay(ByVal strStart As String, ByVal strEnd As String, ByVal bsIn As BindingSource) As Integer
            Try
                Dim ds As New libSpxx.dsKcxx
                ' The left outer join keeps movements whose goods no longer exist; for those,
                ' isnull falls back to the movement's own 商品条码.
                Dim iCount As Integer = bizLocalFill(ds, "库存信息", "select a.操作ID,a.门市编号,isnull(b.商品条码,a.商品条码) as 商品条码,a.原有库存,a.变动原因,a.变动数量,a.库存数量," &
                                                     "a.预设售价,a.操作员,a.操作时间,a.删除标志,a.CO_ID,a.VV_ID,a.商品操作ID from 库存信息 a left outer join 商品信息 b on a.商品操作ID=b.操作ID" &
                                                     " where a.操作时间>=@d1 and a.操作时间<@d2 order by a.操作时间,a.操作ID",
                                                     bizDayParas(strStart, strEnd).ToArray)
                bizBindReport(bsIn, ds, "库存信息")
                Return iCount
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function

        ''' <summary>利润分析: the purchase, sales, loss/overage, stock and profit figures of the range (clsTSpxx.getLrfxResult); returns its iReturn (1 done).</summary>
        Public Function bizGetTjXslrDetail(ByRef rltLrfx As libSpxx.clsTSpxx.rltLrfx, ByVal strStart As String, ByVal strEnd As String) As Integer
            Try
                ' rltLrfx is ByRef and replaced by the result. If getLrfxResult throws, it keeps
                ' what the caller passed in and -1 is returned.
                rltLrfx = sSpxxMod.sSpxx.getLrfxResult(strStart, strEnd)
                Return rltLrfx.iReturn
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                Return -1
            End Try
        End Function
#End Region

    End Class

End Namespace
