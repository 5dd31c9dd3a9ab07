' Builds query text for the stock-detail screen, fills two lookup datasets from embedded
' resources, and gathers a summary of purchases, sales and stock movements over a date range into
' an rltLrfx. getLrfxResult creates one rltLrfx and passes it ByRef through seven private helpers
' in a fixed order. Each helper runs a count-and-sum query, writes its own group of fields, and
' returns 1 for data, 0 for no row or -1 after tracing an error. Totals are derived between calls
' from fields the earlier helpers filled, so the call order matters. Date and search strings
' placed inside quotes in the SQL go through QuoteSqlText first.
Imports System.Data.SqlClient
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub

Partial Public Class clsTSpxx

#Region "    专用函数"
#Region "    查询函数Sql语句组合"
    ''' <summary>
    ''' Returns a WHERE fragment without the "where" keyword, written against aliases a and b, so
    ''' the caller's query must name its tables a and b. Starting from " 1=1 " lets every optional
    ''' filter be appended with " and " without tracking which filter comes first. Example:
    ''' strSearch empty, strSplb "X" and strPdlx "2:..." give " 1=1  and (b.所属类别 = 'X') and (a.变动原因
    ''' = 2)", plus an 操作员 filter when dtMe is AnsiString.
    ''' </summary>
    Public Function getKcxxDetailSql(ByVal strSearch As String, ByVal strSplb As String, ByVal strPdlx As String, ByVal strVVID As String) As String
        Dim StrSql As String = " 1=1 "
        ' strSearch matches either the barcode column exactly or the name column against the
        ' EncryptString form of the same text. That is an equality test on the encrypted value, so
        ' partial names do not match. Trim is called directly, so a Nothing argument throws.
        If strSearch.Trim.Length > 0 Then
            StrSql = StrSql & " and ((b.商品条码 ='" & QuoteSqlText(strSearch.Trim) & "')"
            StrSql = StrSql & " or (b.商品名称 = '" & QuoteSqlText(sEncry.EncryptString(strSearch.Trim)) & "'))"
        End If
        If strSplb.Trim.Length > 0 Then
            StrSql = StrSql & " and (b.所属类别 = '" & QuoteSqlText(strSplb.Trim) & "')"
        End If
        ' Only the AnsiString case restricts rows to the operator strVVID; Byte, Binary and any
        ' other dtMe value add no filter.
        Select Case dtMe
            Case DbType.Byte
            Case DbType.Binary
            Case DbType.AnsiString
                StrSql = StrSql & " and (a.操作员='" & QuoteSqlText(strVVID) & "') "
        End Select
        ' A non-blank strPdlx must contain ':'. The part before the first ':' is kept; without a
        ' ':' IndexOf returns -1 and Remove throws. The kept part is inserted unquoted only after
        ' IsNumeric passes and its value is above zero, so "0:..." or "x:..." add nothing.
        If strPdlx.Trim.Length > 0 Then
            strPdlx = strPdlx.Remove(strPdlx.IndexOf(":"))
            If Not String.IsNullOrEmpty(strPdlx) Then
                If IsNumeric(strPdlx) Then
                    If CInt(strPdlx) > 0 Then
                        StrSql = StrSql & " and (a.变动原因 = " & strPdlx & ")"
                    End If
                End If
            End If
        End If
        Return StrSql
    End Function
#End Region
#Region "    获取区域、行业信息"
    ''' <summary>
    ''' Merges the datCnCity resource into dsCnCityIn only when IsNotRowNull returns False for it;
    ''' otherwise the dataset is returned untouched. The same instance comes back, or Nothing after
    ''' the exception is traced.
    ''' </summary>
    Public Function GetCnCity(ByRef dsCnCityIn As dsCnCity) As dsCnCity
        Try

            If Not IsNotRowNull(dsCnCityIn) Then
                dsCnCityIn.Merge(LoadDataToDataSet(dsCnCityIn, My.Resources.datCnCity))
            End If
            GetCnCity = dsCnCityIn
        Catch ex As Exception
            TraceError(ex)
            GetCnCity = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetCnCity, using dsDictBusi and the datBusi resource.
    ''' </summary>
    Public Function GetDictBusi(ByRef dsDictBusiIn As dsDictBusi) As dsDictBusi
        Try

            If Not IsNotRowNull(dsDictBusiIn) Then
                dsDictBusiIn.Merge(LoadDataToDataSet(dsDictBusiIn, My.Resources.datBusi))
            End If
            GetDictBusi = dsDictBusiIn
        Catch ex As Exception
            TraceError(ex)
            GetDictBusi = Nothing
        End Try
    End Function
#End Region

    ''' <summary>
    ''' A helper returning -1 raises an exception named after that helper, and the catch turns it
    ''' into iReturn = -1 with that name in strReturn. Fields filled before the failure stay set. A
    ''' helper returning 0 is not treated as an error. On success iReturn is 1 and strReturn is
    ''' empty.
    ''' </summary>
    Public Function getLrfxResult(ByVal strStartDate As String, ByVal strEndDate As String) As rltLrfx
        Dim rltLrfxOut As New rltLrfx
        '统计范围内 所有日期的进货总单数、总门类数、总进价、总售价
        Try
            If getLrfxResult_cgjh(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_cgjh")
            If getLrfxResult_cgth(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_cgth")
            ' The purchase helpers negate their 实付金额 sums, so purchases come out negative and
            ' purchase returns positive, and the net amount is their plus. Example: purchases
            ' summing 500 and returns summing -120 give -500 + 120 = -380 in dCghzJeSum. Item
            ' counts are both positive, so they are subtracted instead.
            rltLrfxOut.dCghzSpCount = rltLrfxOut.dCgJhSpCount - rltLrfxOut.dCgThSpCount
            rltLrfxOut.dCghzJeSum = rltLrfxOut.dCgJhJeSum + rltLrfxOut.dCgThJeSum
            If getLrfxResult_xsxx(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_xsxx")
            If getLrfxResult_xsth(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_xsth")
            ' Sales sums keep their own sign, so sales of 900 and returns of -50 give dXshzJeSum
            ' 850. The item counts are subtracted, as with purchases.
            rltLrfxOut.dXshzDCount = rltLrfxOut.dXsxxSpCount - rltLrfxOut.dXsThSpCount
            rltLrfxOut.dXshzJeSum = rltLrfxOut.dXsxxJeSum + rltLrfxOut.dXsThJeSum
            If getLrfxResult_bsxx(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_bsxx")
            If getLrfxResult_byxx(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_byxx")
            ' The 变动原因 4 count minus the 变动原因 3 count; the sums are added because each already
            ' carries the sign of 变动数量.
            rltLrfxOut.dBsyhzDCount = rltLrfxOut.dByxxSpCount - rltLrfxOut.dBsxxSpCount
            rltLrfxOut.dBsyhzJeSum = rltLrfxOut.dByxxJeSum + rltLrfxOut.dBsxxJeSum
            If getLrfxResult_kcxx(rltLrfxOut, strStartDate, strEndDate) < 0 Then Throw New Exception("getLrfxResult_kcxx")
            ' Cost adds the net purchase sum and the 变动原因 3 sum. The dKcxx fields filled just
            ' before feed neither total.
            rltLrfxOut.dLrhzCost = rltLrfxOut.dCghzJeSum + rltLrfxOut.dBsxxJeSum
            ' With the figures above, profit is 850 + (-380) + dBsyhzJeSum; purchases enter
            ' already negative, so adding them deducts them.
            rltLrfxOut.dLrhzProfit = rltLrfxOut.dXshzJeSum + rltLrfxOut.dCghzJeSum + rltLrfxOut.dBsyhzJeSum
            rltLrfxOut.iReturn = 1
            rltLrfxOut.strReturn = ""
        Catch ex As Exception
            TraceError(ex)
            rltLrfxOut.iReturn = -1
            rltLrfxOut.strReturn = ex.Message
        End Try
        Return rltLrfxOut
    End Function


    ''' <summary>
    ''' Fills the dCgJh fields from 进货单 rows with positive 实付金额 in the range, both endpoints
    ''' included, and negates the sum before storing it. When the sum is DBNull, as SUM gives over
    ''' no matching rows, all three fields are zeroed, the item query is skipped, and the return is
    ''' still 1. When IsNotRowNull is False for the result, the fields are zeroed and 0 is returned.
    ''' </summary>
    Private Function getLrfxResult_cgjh(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Dim dsSpcount As DataSet
        Dim strSqlSpCount As String
        Try
            strSql4Select = "select count(1) as JhDcount,sum(实付金额) as JeSum from 进货单 where (实付金额>0) " & _
                            " and (进货日期 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "')"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "进货单")
            If IsNotRowNull(ds) Then
                ' This count is overwritten with 0 below when the sum is DBNull.
                rltLrfxIn.dCgJhDCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dCgJhJeSum = 0
                    rltLrfxIn.dCgJhDCount = 0
                    rltLrfxIn.dCgJhSpCount = 0
                Else
                    rltLrfxIn.dCgJhJeSum = CDec(-1 * ds.Tables(0).Rows(0).Item(1))
                    ' Counts 商品采购 lines whose own 数量 is positive, joined to 进货单 on 进货单操作ID = 操作ID
                    ' over the same dates. The header's 实付金额 sign plays no part here. This query
                    ' adds its own CO_ID = gVvCoId condition and runs through GetDataSet rather
                    ' than GetCoDataSet.
                    strSqlSpCount = "select count(1) as JhSpcount from 商品采购 a,进货单 b where " & _
                                    " (a.数量>0) and (a.进货单操作ID=b.操作ID) and (b.进货日期 between '" & QuoteSqlText(strStartDate) _
                                    & "' and '" & QuoteSqlText(strEndDate) & "') and a.CO_ID=" & gVvCoId
                    strSqlSpCount = GetSql2AnyDb(strSqlSpCount)
                    dsSpcount = New DataSet
                    dsSpcount = GetDataSet(strSqlSpCount, "商品采购")
                    If IsNotRowNull(dsSpcount) Then
                        rltLrfxIn.dCgJhSpCount = dsSpcount.Tables(0).Rows(0).Item(0)
                    Else
                        rltLrfxIn.dCgJhSpCount = 0
                    End If
                End If
                Return 1
            Else
                rltLrfxIn.dCgJhDCount = 0
                rltLrfxIn.dCgJhJeSum = 0
                rltLrfxIn.dCgJhSpCount = 0
                Return 0
            End If
        Catch ex As Exception
            TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Mirror of getLrfxResult_cgjh for negative 实付金额 and negative 数量, filling the dCgTh fields.
    ''' Negating a negative sum stores a positive amount.
    ''' </summary>
    Private Function getLrfxResult_cgth(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Dim dsSpcount As DataSet
        Dim strSqlSpCount As String
        Try
            strSql4Select = "select count(1) as JhDcount,sum(实付金额) as JeSum from 进货单 where " & _
                            "(实付金额<0) " & _
                            " and (进货日期 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "') "
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "进货单")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dCgThDCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dCgThJeSum = 0
                    rltLrfxIn.dCgThDCount = 0
                    rltLrfxIn.dCgThSpCount = 0
                Else
                    rltLrfxIn.dCgThJeSum = CDec(-1 * ds.Tables(0).Rows(0).Item(1))
                    strSqlSpCount = "select count(1) as JhSpcount from 商品采购 a,进货单 b where " & _
                                    " (a.数量<0) and (a.进货单操作ID=b.操作ID) and (b.进货日期 between '" & QuoteSqlText(strStartDate) _
                                    & "' and '" & QuoteSqlText(strEndDate) & "') and a.CO_ID=" & gVvCoId
                    strSqlSpCount = GetSql2AnyDb(strSqlSpCount)
                    dsSpcount = New DataSet
                    dsSpcount = GetDataSet(strSqlSpCount, "商品采购")
                    If IsNotRowNull(dsSpcount) Then
                        rltLrfxIn.dCgThSpCount = dsSpcount.Tables(0).Rows(0).Item(0)
                    Else
                        rltLrfxIn.dCgThSpCount = 0
                    End If
                End If
                Return 1
            Else
                rltLrfxIn.dCgThDCount = 0
                rltLrfxIn.dCgThJeSum = 0
                rltLrfxIn.dCgThSpCount = 0
                Return 0
            End If
        Catch ex As Exception
            TraceError(ex)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Fills the dXsxx fields from POS销售单 rows with positive 实付金额, like getLrfxResult_cgjh but
    ''' without negating the sum. Lines come from POS销售商品 with positive 销售数量, joined on 销售操作ID. It
    ''' uses the same 1/0/-1 return codes, set through the function name.
    ''' </summary>
    Private Function getLrfxResult_xsxx(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Dim dsSpcount As DataSet
        Dim strSqlSpCount As String
        Try
            strSql4Select = "select count(1) as XsDcount,sum(实付金额) as JeSum from POS销售单 where 实付金额>0 " & _
                            " and (销售日期 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "')"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "POS销售单")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dXsxxDCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dXsxxDCount = 0
                    rltLrfxIn.dXsxxJeSum = 0
                    rltLrfxIn.dXsxxSpCount = 0
                Else
                    rltLrfxIn.dXsxxJeSum = CDec(ds.Tables(0).Rows(0).Item(1))
                    strSqlSpCount = "select count(1) as XsSpcount from POS销售商品 a,POS销售单 b where " & _
                                    " (a.销售数量>0) and (a.销售操作ID=b.操作ID) and (b.销售日期 between '" & QuoteSqlText(strStartDate) _
                                    & "' and '" & QuoteSqlText(strEndDate) & "') and a.CO_ID=" & gVvCoId
                    strSqlSpCount = GetSql2AnyDb(strSqlSpCount)
                    dsSpcount = New DataSet
                    dsSpcount = GetDataSet(strSqlSpCount, "POS销售商品")
                    If IsNotRowNull(dsSpcount) Then
                        rltLrfxIn.dXsxxSpCount = dsSpcount.Tables(0).Rows(0).Item(0)
                    Else
                        rltLrfxIn.dXsxxSpCount = 0
                    End If
                End If
                getLrfxResult_xsxx = 1
            Else
                rltLrfxIn.dXsxxDCount = 0
                rltLrfxIn.dXsxxJeSum = 0
                rltLrfxIn.dXsxxSpCount = 0
                getLrfxResult_xsxx = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            getLrfxResult_xsxx = -1
        End Try
    End Function
    ''' <summary>
    ''' Mirror of getLrfxResult_xsxx for negative 实付金额 and negative 销售数量. The sum is stored as is,
    ''' so dXsThJeSum is negative or zero.
    ''' </summary>
    Private Function getLrfxResult_xsth(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Dim dsSpcount As DataSet
        Dim strSqlSpCount As String
        Try
            strSql4Select = "select count(1) as XsDcount,sum(实付金额) as JeSum from POS销售单 where (实付金额<0) " & _
                            " and (销售日期 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "')"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "POS销售单")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dXsThDcount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dXsThDcount = 0
                    rltLrfxIn.dXsThJeSum = 0
                    rltLrfxIn.dXsThSpCount = 0
                Else
                    rltLrfxIn.dXsThJeSum = CDec(ds.Tables(0).Rows(0).Item(1))
                    strSqlSpCount = "select count(1) as XsSpcount from POS销售商品 a,POS销售单 b where " & _
                                    " (a.销售数量<0) and (a.销售操作ID=b.操作ID) and (b.销售日期 between '" & QuoteSqlText(strStartDate) _
                                    & "' and '" & QuoteSqlText(strEndDate) & "') and a.CO_ID=" & gVvCoId
                    strSqlSpCount = GetSql2AnyDb(strSqlSpCount)
                    dsSpcount = New DataSet
                    dsSpcount = GetDataSet(strSqlSpCount, "POS销售商品")
                    If IsNotRowNull(dsSpcount) Then
                        rltLrfxIn.dXsThSpCount = dsSpcount.Tables(0).Rows(0).Item(0)
                    Else
                        rltLrfxIn.dXsThSpCount = 0
                    End If
                End If
                getLrfxResult_xsth = 1
            Else
                rltLrfxIn.dXsThDcount = 0
                rltLrfxIn.dXsThJeSum = 0
                rltLrfxIn.dXsThSpCount = 0
                getLrfxResult_xsth = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            getLrfxResult_xsth = -1
        End Try
    End Function
    ''' <summary>
    ''' Counts rows and sums 变动数量*预设售价 over 库存信息 rows with 变动原因 = 3 in the range, filtered by 操作时间.
    ''' There is no separate line query, so dBsxxSpCount is set to the row count. A DBNull sum
    ''' zeroes all three fields.
    ''' </summary>
    Private Function getLrfxResult_bsxx(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Try
            strSql4Select = "select count(1) as BsDcount,sum(变动数量*预设售价) as JeSum from 库存信息 where 变动原因=" & _
                           CStr(3) & " and (操作时间 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "')"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "库存信息")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dBsxxDCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dBsxxDCount = 0
                    rltLrfxIn.dBsxxJeSum = 0
                    rltLrfxIn.dBsxxSpCount = 0
                Else
                    rltLrfxIn.dBsxxJeSum = CDec(ds.Tables(0).Rows(0).Item(1))
                    rltLrfxIn.dBsxxSpCount = rltLrfxIn.dBsxxDCount
                End If
                getLrfxResult_bsxx = 1
            Else
                rltLrfxIn.dBsxxDCount = 0
                rltLrfxIn.dBsxxJeSum = 0
                rltLrfxIn.dBsxxSpCount = 0
                getLrfxResult_bsxx = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            getLrfxResult_bsxx = -1
        End Try
    End Function
    ''' <summary>
    ''' Same as getLrfxResult_bsxx with 变动原因 = 4, filling the dByxx fields. The alias BsDcount is
    ''' reused, but results are read by position, so aliases do not matter.
    ''' </summary>
    Private Function getLrfxResult_byxx(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Try
            strSql4Select = "select count(1) as BsDcount,sum(变动数量*预设售价) as JeSum from 库存信息 where 变动原因=" & _
                           CStr(4) & " and (操作时间 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "')"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "库存信息")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dByxxDCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dByxxDCount = 0
                    rltLrfxIn.dByxxJeSum = 0
                    rltLrfxIn.dByxxSpCount = 0
                Else
                    rltLrfxIn.dByxxJeSum = CDec(ds.Tables(0).Rows(0).Item(1))
                    rltLrfxIn.dByxxSpCount = rltLrfxIn.dByxxDCount
                End If
                getLrfxResult_byxx = 1
            Else
                rltLrfxIn.dByxxDCount = 0
                rltLrfxIn.dByxxJeSum = 0
                rltLrfxIn.dByxxSpCount = 0
                getLrfxResult_byxx = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            getLrfxResult_byxx = -1
        End Try
    End Function
    ''' <summary>
    ''' Sums 变动数量*预设售价 over every 库存信息 row in the range, whatever its 变动原因. The row count goes to
    ''' dKcxxSpCount, since this group has no DCount field.
    ''' </summary>
    Private Function getLrfxResult_kcxx(ByRef rltLrfxIn As rltLrfx, ByVal strStartDate As String, ByVal strEndDate As String) As Integer
        Dim strSql4Select As String
        Dim ds As DataSet
        Try
            strSql4Select = "select count(1) as BsDcount,sum(变动数量*预设售价) as JeSum from 库存信息 where " & _
                            "操作时间 between '" & QuoteSqlText(strStartDate) & "' and '" & QuoteSqlText(strEndDate) & "'"
            strSql4Select = GetSql2AnyDb(strSql4Select)
            ds = New DataSet
            ds = GetCoDataSet(strSql4Select, "库存信息")
            If IsNotRowNull(ds) Then
                rltLrfxIn.dKcxxSpCount = CInt(ds.Tables(0).Rows(0).Item(0))
                If IsDBNull(ds.Tables(0).Rows(0).Item(1)) Then
                    rltLrfxIn.dKcxxJeSum = 0
                    rltLrfxIn.dKcxxSpCount = 0
                Else
                    rltLrfxIn.dKcxxJeSum = CDec(ds.Tables(0).Rows(0).Item(1))
                End If
                getLrfxResult_kcxx = 1
            Else
                rltLrfxIn.dKcxxJeSum = 0
                rltLrfxIn.dKcxxSpCount = 0
                getLrfxResult_kcxx = 0
            End If
        Catch ex As Exception
            TraceError(ex)
            getLrfxResult_kcxx = -1
        End Try
    End Function

    Public Function getLrfxResultField() As String
        Dim rltPocTran As rltLrfx
        Dim strSql As String = ""
        Return strSql
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside one '...' literal: "a'b" becomes "a''b".
    ''' Numbers concatenated into the SQL do not pass through here.
    ''' </summary>
    Private Shared Function QuoteSqlText(ByVal strIn As String) As String
        Return Replace(strIn, "'", "''")
    End Function
#End Region

    '利润分析
    Public Structure rltLrfx
        ''' <summary>
        ''' Set to 1 when getLrfxResult finishes and -1 when it fails. strReturn then holds the
        ''' failing helper's name or the exception message.
        ''' </summary>
        Public iReturn As Integer
        Public strReturn As String
        Public dLrSum As Decimal
        ''' <summary>
        ''' Fields come in count, item-count and amount groups: dCgJh and dCgTh from 进货单, dXsxx and
        ''' dXsTh from POS销售单, dBsxx and dByxx from 库存信息 with 变动原因 3 and 4, and dKcxx from all 库存信息
        ''' rows. The hz fields are derived in getLrfxResult.
        ''' </summary>
        Public dCgJhDCount As Integer
        Public dCgJhSpCount As Integer
        Public dCgJhJeSum As Decimal
        Public dCgThDCount As Integer
        Public dCgThSpCount As Integer
        Public dCgThJeSum As Decimal
        Public dCghzSpCount As Integer
        Public dCghzJeSum As Decimal
        Public dXsxxDCount As Integer
        Public dXsxxSpCount As Integer
        Public dXsxxJeSum As Decimal
        Public dXsxxSsJeSum As Decimal
        Public dXsThDcount As Integer
        Public dXsThSpCount As Integer
        Public dXsThJeSum As Decimal
        Public dXshzDCount As Integer
        Public dXshzJeSum As Decimal
        Public dBsxxDCount As Integer
        Public dBsxxSpCount As Integer
        Public dBsxxJeSum As Decimal
        Public dByxxDCount As Integer
        Public dByxxSpCount As Integer
        Public dByxxJeSum As Decimal
        Public dBsyhzDCount As Integer
        Public dBsyhzJeSum As Decimal
        Public dKcxxSpCount As Integer
        Public dKcxxJeSum As Decimal
        ''' <summary>
        ''' dLrhzCost and dLrhzProfit are computed in memory from the sums above and are never read
        ''' from the database.
        ''' </summary>
        Public dLrhzCost As Decimal
        Public dLrhzProfit As Decimal
    End Structure

End Class
