Imports PCLASS_B001.pub
Imports PCLASS_B001.pub.clsTTrace

Partial Public Class clsTSpxx

    ''' <summary>
    ''' 根据价格获取商品信息
    ''' </summary>
    Public Function GetLocalSpxxByAnyPrice(ByVal dsSpxxIn As dsSpxx, ByVal dPrice As Decimal, ByVal strVVId As String) As dsSpxx
        ' The fixed 13-digit all-zero barcode marks one placeholder product that every any-price
        ' sale shares; the row is created the first time it is needed and reused after that.
        Dim strBarcode As String = "0000000000000"
        Try
            ' The placeholder is built and inserted only when no local row has this barcode yet,
            ' so repeated calls do not add duplicates.
            If IsExistLocalSpxxFindByBarcode(strBarcode) = False Then
                Dim dsSpxx As New dsSpxx
                Dim rowNewSpxx As dsSpxx.商品信息Row
                rowNewSpxx = dsSpxx.商品信息.New商品信息Row
                rowNewSpxx.操作ID = GetCzID("311")
                rowNewSpxx.所属类别 = "未指定"
                rowNewSpxx.商品条码 = strBarcode
                rowNewSpxx.商品名称 = "非指定商品"
                rowNewSpxx.预设售价 = 0
                rowNewSpxx.预设进价 = 0
                rowNewSpxx.库存下限 = 0
                rowNewSpxx.生产厂商 = ""
                rowNewSpxx.是否不积分 = True
                rowNewSpxx.是否特价 = True
                rowNewSpxx.商品库存量 = 0
                rowNewSpxx.操作员 = strVVId
                rowNewSpxx.操作时间 = Now()
                ' A failed insert is only traced, not rethrown, so the lookup below still runs. If
                ' the row was never stored, that lookup finds nothing and no price is applied.
                Try
                    Call InsertLocalSpxxByRow(rowNewSpxx)
                Catch ex As Exception
                    TraceError(ex)
                End Try
            End If
            ' GetLocalSpxxTopN caps any filter containing the zero barcode at one row. It merges
            ' into dsSpxxIn itself, and the returned set is then merged into dsSpxxIn again.
            dsSpxxIn.Merge(GetLocalSpxxTopN(dsSpxxIn, "商品条码='" + strBarcode + "'", 1))
            If IsNothing(dsSpxxIn) = False Then
                If dsSpxxIn.商品信息.Count > 0 Then
                    ' The caller's price is written to 预设售价 in memory only; the stored placeholder
                    ' keeps its price of 0. Row 0 is the first 商品信息 row in dsSpxxIn, so it is the
                    ' placeholder only when the caller passes a set with no 商品信息 rows.
                    dsSpxxIn.商品信息(0).预设售价 = dPrice
                End If
            End If
        Catch ex As Exception
            TraceError(ex)
        End Try
        ' After an exception the set is returned as it stood, possibly without the price applied.
        Return dsSpxxIn
    End Function

    
    ''' <summary>
    ''' Nothing is executed here; SQL text is queued through InsertDbSql. If dsSpxxIn has rows,
    ''' SP_SPXX_COUNT is queued with flag 1. Otherwise SP_SPXX_COUNT is queued with flag 0, followed
    ''' by SP_SPXX_SEND with the current user id.
    ''' </summary>
    Public Sub GetDbSqlForSpxxCount(ByVal dsSpxxIn As dsSpxx, ByVal strBarCode As String)
        If IsNotRowNull(dsSpxxIn) Then
            ' Only barcodes of at least 13 characters that IsNumeric accepts are queued; a code
            ' like 12345 queues nothing. Length is read first, so strBarCode must not be Nothing.
            If strBarCode.Length >= 13 And IsNumeric(strBarCode) Then
                Dim strTmpSql As String
                ' The barcode goes into the statement unquoted, as a bare numeric argument, e.g.
                ' execute SP_SPXX_COUNT 6901234567890,1.
                strTmpSql = "execute SP_SPXX_COUNT " + strBarCode + ",1"
                InsertDbSql(strTmpSql)
            End If
        Else
            If strBarCode.Length >= 13 And IsNumeric(strBarCode) Then
                Dim strTmpSql As String
                strTmpSql = "execute SP_SPXX_COUNT " + strBarCode + ",0"
                InsertDbSql(strTmpSql)
                strTmpSql = "execute SP_SPXX_SEND " + strBarCode + "," + gVvUserId
                InsertDbSql(strTmpSql)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The product is found by 操作ID through GetLocalSpxxByCzid, and the first row's 商品条码 is
    ''' returned. An empty string is returned when no row is found.
    ''' </summary>
    Public Function GetLocalSpxxSptmByCzid(ByVal strCzid As String) As String
        Dim strSptm As String = ""
        Dim dsSpxx As New dsSpxx
        dsSpxx = GetLocalSpxxByCzid(dsSpxx, strCzid)
        If IsNotRowNull(dsSpxx) Then
            strSptm = dsSpxx.商品信息(0).商品条码
            Return strSptm
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' This does the same lookup as GetLocalSpxxSptmByCzid but returns the whole first row, or
    ''' Nothing when nothing matches, so callers must test for Nothing.
    ''' </summary>
    Public Function GetLocalSpxxRowByCzid(ByVal strCzid As String) As dsSpxx.商品信息Row
        Dim strSptm As String = ""
        Dim dsSpxx As New dsSpxx
        dsSpxx = GetLocalSpxxByCzid(dsSpxx, strCzid)
        If IsNotRowNull(dsSpxx) Then
            Return dsSpxx.商品信息(0)
        Else
            Return Nothing
        End If
    End Function


#Region "商品管理_商品信息管理"

    '商品信息
    Public Function GetLocalSpxxTopN(ByVal dsSpxxIn As dsSpxx, ByVal strWhere As String, ByVal iTopN As Integer) As dsSpxx
        ' strWhere is appended to the select as given. The rows are merged into dsSpxxIn under its
        ' first table's name, and the set then passes through GetLocalSpxxDecryptSpmc. Because
        ' merging adds to existing rows, callers who want only this result must clear the set
        ' first.
        Dim strTmpSql As String
        Try
            ' Any filter that mentions the all-zero barcode returns at most one row, whatever
            ' iTopN is. This matches the single placeholder row from GetLocalSpxxByAnyPrice.
            If strWhere.Contains("0000000000000") Then
                strTmpSql = "select top 1 * from 商品信息 where  " + strWhere
            Else
                If strWhere.Length > 0 Then
                    strTmpSql = "select top " & iTopN & " * from 商品信息 where " + strWhere
                Else
                    ' With an empty filter, "where 1=1" keeps the statement valid; for example,
                    ' iTopN=20 gives "select top 20 * from 商品信息 where 1=1 ".
                    strTmpSql = "select top " & iTopN & " * from 商品信息 where 1=1 "
                End If
            End If
            dsSpxxIn.Merge(GetCoDataSet(strTmpSql, dsSpxxIn.Tables(0).TableName))
            dsSpxxIn = GetLocalSpxxDecryptSpmc(dsSpxxIn)
        Catch ex As Exception
            TraceError(ex)
        End Try
        Return dsSpxxIn

    End Function

    Public Function GetLocalSpxxSplbCount(ByVal dsIn As DataSet, ByVal strWhere As String) As DataSet
        Dim strTmpSql As String
        Try
            ' The CO_ID filter is added to the text only when dtMe equals DbType.AnsiString; the
            ' other branch counts categories with no company condition.
            If dtMe = DbType.AnsiString Then
                strTmpSql = "select 所属类别,count(1) as 商品数 from 商品信息 where 所属类别<>'' and CO_ID=" & gVvCoId + " "
            Else
                strTmpSql = "select 所属类别,count(1) as 商品数 from 商品信息 where 所属类别<>'' "
            End If
            If strWhere.Length > 0 Then
                ' The filter is placed before the group by, so it must be a row condition, not one
                ' on 商品数. For example, 商品单位='个' gives "... 所属类别<>'' and 商品单位='个' group by 所属类别
                ' order by 所属类别".
                strTmpSql = strTmpSql & " and " & strWhere + " group by 所属类别 order by 所属类别"
            Else
                strTmpSql = strTmpSql + " group by 所属类别 order by 所属类别"
            End If
            dsIn.Merge(GetDataSet(strTmpSql, "商品信息"))
            If IsNotRowNull(dsIn) Then
                ' With 所属类别 as the primary key, a category's count can be found with Rows.Find,
                ' and later merges into the same set match rows by category instead of appending.
                Dim primaryKeyColumns(0) As DataColumn
                primaryKeyColumns(0) = dsIn.Tables("商品信息").Columns("所属类别")
                dsIn.Tables("商品信息").PrimaryKey = primaryKeyColumns
            End If
        Catch ex As Exception
            TraceError(ex)
        End Try
        Return dsIn
    End Function

    ''' <summary>
    ''' The result is 0 both when no product has this 操作ID and when its 预设售价 is DBNull, so a caller
    ''' cannot tell a missing product from a zero price.
    ''' </summary>
    Public Function GetLocalSpxxPrice(ByVal strSpxxCzid As String) As Decimal
        ' Single quotes are doubled so the id stays one SQL string literal; a'b becomes 'a''b'.
        Dim strTmpSql As String = "select 预设售价 from 商品信息 where  操作ID='" & Replace(strSpxxCzid, "'", "''") & "' "
        Dim dsTmp As New DataSet
        dsTmp.Merge(GetCoDataSet(strTmpSql, "商品信息"))
        If IsNotRowNull(dsTmp) Then
            If dsTmp.Tables(0).Rows(0).IsNull(0) = True Then
                Return 0
            Else
                Return CDec(dsTmp.Tables(0).Rows(0).Item(0))
            End If
        Else
            Return 0
        End If
    End Function


#End Region

#Region "商品管理_商品调价管理"
    '商品调价
    Public Function InsertLocalSptjByRow(ByVal rowSptjIn As dsSptj.商品调价Row) As Integer
        ' The current user and company overwrite whatever the caller put in VV_ID and CO_ID before
        ' InsertData stores the row.
        rowSptjIn.VV_ID = gVvUserId
        rowSptjIn.CO_ID = gVvCoId
        Return InsertData(rowSptjIn)
    End Function 'InsertLocalSptjByRow

    Public Function DeleteLocalSptjBySpCzid(ByVal strSpCzid As String) As Integer
        ' This is a soft delete. 删除标志 is incremented on every price-change row of the product
        ' instead of removing the rows, so running it twice leaves the flag at 2.
        Dim strTmpSql As String = "update 商品调价 set 删除标志=删除标志+1 where 商品操作ID='" & Replace(strSpCzid, "'", "''") & "'"
        Return ExecuteCoSql(strTmpSql)
    End Function 'DeleteLocalSptjBySpCzid

    Public Function GetLocalHisSptjBySpCzid(ByVal dsSptjIn As dsSptj, ByVal strSpCzid As String) As dsSptj
        Dim strTmpSql As String = "select * from 商品调价 where  商品操作ID='" & Replace(strSpCzid, "'", "''") & "' "
        ' The set is cleared so it holds only this product's rows. Rows with any 删除标志 value are
        ' included.
        dsSptjIn.Clear()
        dsSptjIn.Merge(GetCoDataSet(strTmpSql, dsSptjIn.Tables(0).TableName))
        Return dsSptjIn
    End Function

#End Region

#Region "商品管理_商品采购管理"
    '商品采购

    Public Function InsertLocalSpcgByRow(ByVal rowSpcgIn As dsSpcg.商品采购Row) As Integer
        ' The stock change via AddKcsl runs first. The purchase row is stored only when that call
        ' returns a positive value; otherwise 0 is returned and nothing is inserted.
        Dim iResult As Integer = AddKcsl(EnumKcbdType.EnumKcbdType_Spcg, rowSpcgIn.操作员, rowSpcgIn.商品操作ID, rowSpcgIn.数量, rowSpcgIn.参考进价)
        If iResult > 0 Then
            rowSpcgIn.VV_ID = gVvUserId
            rowSpcgIn.CO_ID = gVvCoId
            Return InsertData(rowSpcgIn)
        Else
            Return 0
        End If
    End Function 'InsertLocalSpcgByRow

    Public Function InsertLocalSpcgThByRow(ByVal rowSpcgIn As dsSpcg.商品采购Row) As Integer
        ' This follows the same flow as InsertLocalSpcgByRow but with EnumKcbdType_Spcgth. 数量 is
        ' passed unchanged, so any sign handling for this type is up to AddKcsl.
        Dim iResult As Integer = AddKcsl(EnumKcbdType.EnumKcbdType_Spcgth, rowSpcgIn.操作员, rowSpcgIn.商品操作ID, rowSpcgIn.数量, rowSpcgIn.参考进价)
        If iResult > 0 Then
            rowSpcgIn.VV_ID = gVvUserId
            rowSpcgIn.CO_ID = gVvCoId
            Return InsertData(rowSpcgIn)
        Else
            Return 0
        End If
    End Function 'InsertLocalSpcgThByRow

    Public Function DeleteLocalSpcgBySpCzid(ByVal strSpCzid As String) As Integer
        ' This soft delete works like DeleteLocalSptjBySpCzid: it increments 删除标志 on all purchase
        ' rows of the product.
        Dim strTmpSql As String = "update 商品采购 set 删除标志=删除标志+1 where 商品操作ID='" & Replace(strSpCzid, "'", "''") & "'"
        Return ExecuteCoSql(strTmpSql)
    End Function

    Public Function UnDeleteLocalSpcgByCgCzidAndSpCzid(ByVal strCgCzid As String, ByVal strSpCzid As String) As Integer
        ' This hard-deletes the single purchase row with this 操作ID. It returns ExecuteCoSql's
        ' result, or -1 after tracing an error.
        Dim strTmpSql As String = "delete from 商品采购 where  操作ID='" & Replace(strCgCzid, "'", "''") & "'"
        Try
            UnDeleteLocalSpcgByCgCzidAndSpCzid = ExecuteCoSql(strTmpSql)
        Catch ex As Exception
            TraceError(ex)
            Return -1
        End Try
    End Function

    Public Function GetLocalHisSpcgBySpCzid(ByVal dsSpcgIn As dsSpcg, ByVal strSpCzid As String) As dsSpcg
        Dim strTmpSql As String = "select * from 商品采购 where  商品操作ID='" & Replace(strSpCzid, "'", "''") & "' "
        ' After clearing, every purchase row of the product is loaded, soft-deleted ones included.
        dsSpcgIn.Clear()
        Try
            dsSpcgIn.Merge(GetCoDataSet(strTmpSql, "商品采购"))
        Catch ex As Exception
            TraceError(ex)
        End Try
        Return dsSpcgIn
    End Function

    Public Function GetLocalSpcgLastPriceBySpCzid(ByVal strSpCzid As String) As Decimal
        ' Only rows with 删除标志=0 are read, so a soft-deleted purchase never supplies the last
        ' price.
        Dim strTmpSql As String = "select * from 商品采购 where  商品操作ID='" & Replace(strSpCzid, "'", "''") & "' and 删除标志=0"
        Dim dsSpcg As New dsSpcg
        Try
            dsSpcg.Merge(GetCoDataSet(strTmpSql, "商品采购"))
            If IsNotRowNull(dsSpcg) Then
                ' The rows are sorted in memory by 操作时间 descending, and the newest row's 参考进价 is
                ' used. For example, rows at 09:00 with 5.2 and at 10:30 with 5.5 give 5.5. Unlike
                ' its neighbours, this method rethrows errors after tracing them.
                GetLocalSpcgLastPriceBySpCzid = CType(dsSpcg.商品采购.Select("", "操作时间 DESC")(0), dsSpcg.商品采购Row).参考进价
            Else
                GetLocalSpcgLastPriceBySpCzid = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            Throw
        End Try
    End Function

    Public Function GetQrySpcg(ByVal dsSpcgIn As DataSet, ByVal strWhere As String) As DataSet
        Dim strTmpSql As String
        If Not strWhere = "" Then
            ' Purchases are joined to products on 商品操作ID = 操作ID, and 进货金额 is computed per row,
            ' e.g. 参考进价 3.5 × 数量 10 = 35. strWhere must use the a./b. aliases.
            strTmpSql = "select a.操作ID,b.商品条码,b.商品名称,a.参考进价,a.数量,a.上次进价,a.参考进价*a.数量 as 进货金额,a.操作时间,a.操作员  from 商品采购 a,商品信息 b where (a.商品操作ID = b.操作ID) and " & strWhere
        Else
            strTmpSql = "select a.操作ID,b.商品条码,b.商品名称,a.参考进价,a.数量,a.上次进价,a.参考进价*a.数量 as 进货金额,a.操作时间,a.操作员  from 商品采购 a,商品信息 b where (a.商品操作ID = b.操作ID)  "
        End If
        ' The company filter is appended in both branches, after the caller's condition.
        strTmpSql = strTmpSql + " and a.CO_ID=" + gVvCoId

        Dim rowTmp As DataRow
        Try
            dsSpcgIn.Clear()
            dsSpcgIn.Merge(GetDataSet(strTmpSql, "商品采购"))

            If IsNothing(dsSpcgIn) = False Then
                If dsSpcgIn.Tables.Count > 0 Then
                    For Each rowTmp In dsSpcgIn.Tables(0).Rows
                        ' Stored product names are decrypted in place, row by row. The exception
                        ' path returns the set without tracing, possibly with only some names
                        ' decrypted.
                        rowTmp("商品名称") = sEncry.DecryptString(CStr(rowTmp("商品名称")))
                    Next
                End If
            End If
            Return dsSpcgIn
        Catch ex As Exception
            Return dsSpcgIn
        End Try

    End Function

    Public Function GetQryTjSpcg(ByVal dsSpxxIn As DataSet, ByVal strWhere As String) As DataSet
        ' The query totals per product: 采购数量 sums 数量, and 采购金额 sums 数量×参考进价. For example, buying
        ' 10 at 2.0 and then 5 at 2.4 gives 15 and 32. No 删除标志 condition is added, so excluding
        ' deleted rows is left to strWhere.
        Dim strTmpSql As String = "select b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色,sum(a.数量) as 采购数量,sum(a.数量*a.参考进价) as 采购金额 "
        strTmpSql = strTmpSql + " from 商品采购 a,商品信息 b "
        strTmpSql = strTmpSql + " where a.商品操作ID =b.操作ID"
        If strWhere.Length > 0 Then
            strTmpSql = strTmpSql + " and " & strWhere
        End If
        strTmpSql = strTmpSql + " and  a.CO_ID=" + gVvCoId
        strTmpSql = strTmpSql + " group by b.操作ID,b.所属类别,b.商品名称,b.商品条码,b.商品简码,b.商品单位,b.规格型号,b.商品颜色 "
        Dim rowTmp As DataRow
        Try
            ' The set is not cleared before the merge, and decryption walks every row of the first
            ' table, so callers should pass a set holding no earlier rows.
            dsSpxxIn.Merge(GetDataSet(strTmpSql, "商品信息"))
            If IsNothing(dsSpxxIn) = False Then
                For Each rowTmp In dsSpxxIn.Tables(0).Rows
                    rowTmp("商品名称") = sEncry.DecryptString(CStr(rowTmp("商品名称")))
                Next
                Return dsSpxxIn
            Else
                Return dsSpxxIn
            End If
        Catch ex As Exception
            TraceError(ex)
            Return dsSpxxIn
        End Try
    End Function

    Public Function GetLocalVwSpcgByCzid(ByVal dsVwSpcgIn As dsVwSpcg, ByVal strCzid As String) As dsVwSpcg
        Dim strTmpSql As String = "select * from VW_SPXX_SPCG where  操作ID='" & Replace(strCzid, "'", "''") & "' "
        ' After clearing, the view rows for this 操作ID are loaded and their names decrypted. Errors
        ' are traced, and the set is returned as it stood.
        dsVwSpcgIn.Clear()
        Try
            dsVwSpcgIn.Merge(GetCoDataSet(strTmpSql, "VW_SPXX_SPCG"))
            dsVwSpcgIn = GetLocalSpxxDecryptSpmc(dsVwSpcgIn)
        Catch ex As Exception
            TraceError(ex)

        End Try
        Return dsVwSpcgIn
    End Function

    Public Function InsertJhd(ByVal rowJhdIn As dsJhd.进货单Row) As Integer
        ' The current user and company are stamped before InsertData, as for the other insert
        ' helpers.
        rowJhdIn.VV_ID = gVvUserId
        rowJhdIn.CO_ID = gVvCoId
        Return InsertData(rowJhdIn)
    End Function 'InsertJhd

    Public Function DelJhd(ByVal strCzid As String) As Integer
        ' This hard-deletes the purchase order through ExecuteSql, not ExecuteCoSql.
        Dim strTmpSql As String = "delete from 进货单 where 操作ID='" & Replace(strCzid, "'", "''") & "'"
        Return ExecuteSql(strTmpSql)
    End Function

    Public Function GetQryJhd(ByVal dsJhdIn As DataSet, ByVal strWhere As String) As DataSet
        Try
            Dim strTmpSql As String
            If strWhere <> "" Then
                ' 供货商操作ID is aliased as 供货商, so that column holds the supplier's id, not a name.
                strTmpSql = "select 操作ID,供货商操作ID as 供货商 ,进货日期,应付金额,原始单据号,操作员,操作时间  from 进货单 where 1=1 and " & strWhere
            Else
                strTmpSql = "select 操作ID,供货商操作ID as 供货商,进货日期,应付金额,原始单据号,操作员,操作时间  from 进货单 where 1=1"
            End If
            strTmpSql = strTmpSql & " and CO_ID=" + gVvCoId
            dsJhdIn.Clear()
            dsJhdIn.Merge(GetDataSet(strTmpSql, "进货单"))
            Return dsJhdIn
        Catch ex As Exception
            TraceError(ex)
            Return dsJhdIn
        End Try
    End Function
#End Region

#Region "销售管理_销售流水管理"
    '销售流水
    Public Function InsertSpxs(ByVal dsSpxsIn As dsSpxs) As Integer
        ' Each item row is inserted with its own SQL and then taken off stock by passing 销售数量
        ' negated; selling 3 calls AddKcsl with -3. Any failure is traced and rethrown, which
        ' stops the loop and leaves earlier items written. The header row POS销售单(0) is inserted
        ' last, so the set must hold at least one header, and InsertData's result is returned.
        Dim rowSpxsd As dsSpxs.POS销售单Row
        Dim rowSpxs As dsSpxs.POS销售商品Row
        Dim strTmpSql As String
        For Each rowSpxs In dsSpxsIn.POS销售商品
            Try
                strTmpSql = "insert into POS销售商品 (操作ID,销售操作ID,商品操作ID,商品名称,销售单价,销售数量,销售总金额,打折率,折后金额,操作员,操作时间,删除标志,CO_ID,VV_ID) values "
                ' 删除标志 is always written as 0. CO_ID and VV_ID come from the item row itself,
                ' whereas the header row gets the global user and company values.
                strTmpSql = strTmpSql + "('" & Replace(rowSpxs.操作ID, "'", "''") & "','" & Replace(rowSpxs.销售操作ID, "'", "''") & "','" & Replace(rowSpxs.商品操作ID, "'", "''") & "','" & Replace(rowSpxs.商品名称, "'", "''") & "'," & rowSpxs.销售单价 & "," & rowSpxs.销售数量 & "," & rowSpxs.销售总金额 & "," & rowSpxs.打折率 & "," & rowSpxs.折后金额 & ",'" & Replace(rowSpxs.操作员, "'", "''") & "','" & rowSpxs.操作时间 & "'" & ",0" & "," & rowSpxs.CO_ID & "," & rowSpxs.VV_ID & ")"
                Call ExecuteSql(strTmpSql)
                '写入后处理库存
                Call AddKcsl(EnumKcbdType.EnumKcbdType_Spxs, rowSpxs.操作员, rowSpxs.商品操作ID, rowSpxs.销售数量 * -1, rowSpxs.销售单价)
            Catch ex As Exception
                TraceError(ex)
                Throw
            End Try
        Next
        rowSpxsd = dsSpxsIn.POS销售单(0)
        rowSpxsd.VV_ID = gVvUserId
        rowSpxsd.CO_ID = gVvCoId
        Return InsertData(rowSpxsd)
    End Function

    ''' <summary>
    ''' This mirrors InsertSpth's sibling for sales, but with no Try, so an error goes straight to
    ''' the caller.
    ''' </summary>
    Public Function InsertSpth(ByVal dsSpxsIn As dsSpxs) As Integer
        Dim rowSpxsd As dsSpxs.POS销售单Row
        Dim rowSpxs As dsSpxs.POS销售商品Row
        Dim strTmpSql As String
        For Each rowSpxs In dsSpxsIn.POS销售商品
            strTmpSql = "insert into POS销售商品 (操作ID,销售操作ID,商品操作ID,商品名称,销售单价,销售数量,销售总金额,打折率,折后金额,操作员,操作时间,删除标志,CO_ID,VV_ID) values "
            ' 销售数量, 销售总金额 and 折后金额 are forced negative with Math.Abs(x)*-1, so 2 and -2 are both
            ' stored as -2.
            strTmpSql = strTmpSql + "('" & Replace(rowSpxs.操作ID, "'", "''") & "','" & Replace(rowSpxs.销售操作ID, "'", "''") & "','" & Replace(rowSpxs.商品操作ID, "'", "''") & "','" & Replace(rowSpxs.商品名称, "'", "''") & "'," & rowSpxs.销售单价 & "," & Math.Abs(rowSpxs.销售数量) * -1 & "," & Math.Abs(rowSpxs.销售总金额) * -1 & "," & rowSpxs.打折率 & "," & Math.Abs(rowSpxs.折后金额) * -1 & ",'" & Replace(rowSpxs.操作员, "'", "''") & "','" & rowSpxs.操作时间 & "'" & ",0" & "," & rowSpxs.CO_ID & "," & rowSpxs.VV_ID & ")"
            Call ExecuteSql(strTmpSql)
            '写入后处理库存
            Call AddKcsl(EnumKcbdType.EnumKcbdType_Spxsth, rowSpxs.操作员, rowSpxs.商品操作ID, rowSpxs.销售数量 * -1, rowSpxs.销售单价)
        Next
        rowSpxsd = dsSpxsIn.POS销售单(0)
        rowSpxsd.VV_ID = gVvUserId
        rowSpxsd.CO_ID = gVvCoId
        Return InsertData(rowSpxsd)
    End Function

    Public Function GetSpxs(ByVal dsSpxsIn As dsSpxs, ByVal strWhere As String) As dsSpxs
        Dim strTmpSql1, strTmpSql2 As String
        If strWhere <> "" Then
            ' A filter may start with "and"; otherwise "and" is inserted, so a.操作ID='x' becomes
            ' "where 1=1 and a.操作ID='x'". The same filter is applied to both tables through alias
            ' a, so it may use only columns both tables have.
            If strWhere.Trim.ToLower.StartsWith("and") Then
                strTmpSql1 = "select * from POS销售单 a where 1=1 " & strWhere
                strTmpSql2 = "select * from POS销售商品 a where 1=1 " & strWhere
            Else
                strTmpSql1 = "select * from POS销售单 a where 1=1 and " & strWhere
                strTmpSql2 = "select * from POS销售商品 a where 1=1 and " & strWhere
            End If
        Else
            strTmpSql1 = "select * from POS销售单 a where 1=1 " & strWhere
            strTmpSql2 = "select * from POS销售商品 a where 1=1 " & strWhere
        End If
        strTmpSql1 = strTmpSql1 & " and a.CO_ID=" + gVvCoId
        strTmpSql2 = strTmpSql2 & " and a.CO_ID=" + gVvCoId
        ' The set is cleared, and then the header rows and the item rows are merged into their own
        ' tables.
        dsSpxsIn.Clear()
        Try
            dsSpxsIn.Merge(GetDataSet(strTmpSql1, dsSpxsIn.POS销售单.TableName))
            dsSpxsIn.Merge(GetDataSet(strTmpSql2, dsSpxsIn.POS销售商品.TableName))
            Return dsSpxsIn
        Catch ex As Exception
            TraceError(ex)
            Return dsSpxsIn
        End Try
    End Function

    Public Function GetQrySpxsd(ByVal dsSpxsIn As DataSet, ByVal strWhere As String, ByVal strOrder As String, ByVal bShowAll As Boolean) As DataSet
        Dim strTmpSql As String
        If strWhere <> "" Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                strTmpSql = "select  操作ID,销售日期,应付金额,实付金额,备注,VV_ID as 操作员 from POS销售单 a where 1=1 " & strWhere
            Else
                strTmpSql = "select  操作ID,销售日期,应付金额,实付金额,备注,VV_ID as 操作员 from POS销售单 a where 1=1 and " & strWhere
            End If
        Else
            ' With no filter, only the top 100 headers are returned. 操作员 then comes from the
            ' table's own column and 备注 is left out; with a filter, 操作员 is VV_ID renamed.
            strTmpSql = "select top 100 操作ID,销售日期,应付金额,实付金额,操作员 from POS销售单 a where 1=1 "
        End If
        ' Unless bShowAll is True, only orders whose VV_ID is the current user are returned.
        If bShowAll = False Then
            strTmpSql = strTmpSql & " and a.VV_ID=" & gVvUserId
        End If
        strTmpSql = strTmpSql & " and a.CO_ID=" & gVvCoId
        ' strOrder is appended after all the filters, so it must be a valid order-by list for
        ' alias a.
        If strOrder <> "" Then
            strTmpSql = strTmpSql & " order by " + strOrder
        End If
        dsSpxsIn.Clear()
        Try
            dsSpxsIn.Merge(GetDataSet(strTmpSql, "POS销售单"))
            Return dsSpxsIn
        Catch ex As Exception
            TraceError(ex)
            Return dsSpxsIn
        End Try
    End Function

    Public Function GetQrySpxs(ByVal dsSpxsIn As DataSet, ByVal strWhere As String, ByVal bShowAll As Boolean) As DataSet
        Dim strTmpSql As String
        If strWhere <> "" Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                strTmpSql = "select b.操作ID,b.销售日期,c.商品条码,c.商品名称,c.商品单位,a.销售单价,a.打折率,a.折后金额 as 折后单价,a.销售数量,a.销售总金额,a.操作员 from POS销售商品 a,POS销售单 b,商品信息 c where a.销售操作ID=b.操作ID and a.商品操作ID=c.操作ID  " & strWhere
            Else
                strTmpSql = "select b.操作ID,b.销售日期,c.商品条码,c.商品名称,c.商品单位,a.销售单价,a.打折率,a.折后金额 as 折后单价,a.销售数量,a.销售总金额,a.操作员 from POS销售商品 a,POS销售单 b,商品信息 c where a.销售操作ID=b.操作ID and a.商品操作ID=c.操作ID  and " & strWhere
            End If
        Else
            strTmpSql = "select b.操作ID,b.销售日期,c.商品条码,c.商品名称,c.商品单位,a.销售单价,a.打折率,a.折后金额 as 折后单价,a.销售数量,a.销售总金额,a.操作员 from POS销售商品 a,POS销售单 b,商品信息 c where a.销售操作ID=b.操作ID and a.商品操作ID=c.操作ID  "
        End If
        If bShowAll = False Then
            ' The user filter applies to the item row's VV_ID (alias a), not the header's.
            strTmpSql = strTmpSql & " and a.VV_ID=" & gVvUserId
        End If
        strTmpSql = strTmpSql & " and a.CO_ID=" & gVvCoId
        dsSpxsIn.Clear()
        Try
            dsSpxsIn.Merge(GetDataSet(strTmpSql, "POS销售商品"))
            Dim rowTmp As DataRow
            For Each rowTmp In dsSpxsIn.Tables(0).Rows
                ' Names from the joined product rows are decrypted in place before the set is
                ' returned.
                rowTmp("商品名称") = sEncry.DecryptString(CStr(rowTmp("商品名称")))
            Next
            Return dsSpxsIn
        Catch ex As Exception
            TraceError(ex)
            Return dsSpxsIn
        End Try
    End Function

#End Region

End Class
