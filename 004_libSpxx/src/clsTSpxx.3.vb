Imports libUser
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub

Partial Public Class clsTSpxx
    Inherits clsTThreeTableData

    ''' <summary>
    ''' 查询统计商品，根据销售单生成统计信息
    ''' </summary>
    ''' <param name="dsSpxxIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryTjSpxs(ByVal dsSpxxIn As DataSet, ByVal strWhere As String) As DataSet

        ' Sums quantity and amount sold per product by joining sold items to their sale header and
        ' product row; every selected product column is also in the group by, so each product
        ' yields one row.
        Dim strSql As String
        strSql = "select c.操作ID,c.所属类别,c.商品名称,c.商品条码,c.商品简码,c.商品单位,c.规格型号,c.商品颜色,sum(a.销售数量) as 销售数量,sum(a.销售总金额) as 销售总金额 "
        strSql = strSql & " from POS销售商品 a,POS销售单 b,商品信息 c  "
        strSql = strSql & " where a.销售操作ID=b.操作ID and a.商品操作ID=c.操作ID "


        ' strWhere must not be Nothing, because Length is read outside the Try. For example,
        ' "c.所属类别='A'" becomes " and c.所属类别='A'", while "and a.销售数量>0" is appended as it is.
        If strWhere.Length > 0 Then
            '如果用户条件不是以“and”开头，须补上
            strWhere = strWhere.Trim
            If strWhere.ToLower.StartsWith("and") Then
                strSql = strSql & " " & strWhere
            Else
                strSql = strSql & " and " & strWhere
            End If
        End If


        strSql = strSql & " group by c.操作ID,c.所属类别,c.商品名称,c.商品条码,c.商品简码,c.商品单位,c.规格型号,c.商品颜色 "

        Try
            ' Merge adds to whatever dsSpxxIn already holds, since it isn't cleared first. On
            ' failure the dataset comes back holding whatever it held before the error.
            dsSpxxIn.Merge(GetDataSet(strSql, "商品信息"))


            ' Names are stored encrypted, so each 商品名称 is decrypted in place. Tables(0) is the
            ' merged result only when dsSpxxIn held no other table before the call.
            For Each dr As DataRow In dsSpxxIn.Tables(0).Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next
            Return dsSpxxIn

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsSpxxIn
        End Try


    End Function

    Public Function GetQryTjSpxsByVvId(ByVal dsSpxxIn As DataSet, ByVal strWhere As String) As DataSet

        Dim strSql As String
        ' Totals sold quantity and amount per VV_ID from the sold-items table alone. With no join
        ' there is no product name, so nothing is decrypted.
        strSql = "select a.VV_ID, sum(a.销售数量) as 销售数量,sum(a.销售总金额) as 销售总金额 "
        strSql = strSql & " from POS销售商品 a  "
        ' "1=1" gives the optional filter something to follow, so it can always be joined with
        ' "and".
        strSql = strSql & " where 1=1 "


        If strWhere.Length > 0 Then
            '如果用户条件不是以“and”开头，须补上
            strWhere = strWhere.Trim
            If strWhere.ToLower.StartsWith("and") Then
                strSql = strSql & " " & strWhere
            Else
                strSql = strSql & " and " & strWhere
            End If
        End If

        strSql = strSql & " group by a.VV_ID "

        Try
            dsSpxxIn.Merge(GetDataSet(strSql, "POS销售商品"))

            Return dsSpxxIn

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsSpxxIn
        End Try

    End Function


    ''' <summary>
    ''' 查询POS系统商品
    ''' </summary>
    ''' <param name="dsSpxsIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryPosSpxs(ByVal dsSpxsIn As DataSet, ByVal strWhere As String, ByVal bShowAll As Boolean) As DataSet


        Dim strSql As String
        ' Unlike the methods above, strWhere is appended raw, so a non-empty filter must begin
        ' with "and" itself.
        If strWhere <> "" Then
            strSql = "select c.商品条码,c.商品名称,sum(a.销售数量) as 商品数量,sum(a.销售总金额) as 商品金额 from POS销售商品 a,商品信息 c  where  a.商品操作ID=c.操作ID  " & strWhere & " "
        Else
            strSql = "select c.商品条码,c.商品名称,sum(a.销售数量) as 商品数量,sum(a.销售总金额) as 商品金额 from POS销售商品 a,商品信息 c  where  a.商品操作ID=c.操作ID  "
        End If
        ' When bShowAll is false, the totals are limited to the current user and company held in
        ' gVvUserId and gVvCoId.
        If Not bShowAll Then
            strSql = strSql & " and a.VV_ID=" & gVvUserId & " and a.CO_ID=" & gVvCoId
        End If

        strSql = strSql & " group by c.商品条码,c.商品名称"


        ' Clearing first means the result holds only this query's rows, and a failed query returns
        ' an empty dataset.
        dsSpxsIn.Clear()

        Try
            dsSpxsIn.Merge(GetDataSet(strSql, "POS销售商品"))
            ' IsNotRowNull guards the decrypt loop, so an empty result skips decryption.
            If IsNotRowNull(dsSpxsIn) Then
                For Each dr As DataRow In dsSpxsIn.Tables(0).Rows
                    dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
                Next
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try

        Return dsSpxsIn

    End Function
    ''' <summary>
    ''' 查询POS系统商品
    ''' </summary>
    ''' <param name="dsSpxsIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryPosSpxsRec(ByVal dsSpxsIn As DataSet, ByVal strWhere As String, ByVal strVVId As String) As DataSet

        Dim strSql As String

        If strWhere <> "" Then
            ' Derived table b sums 变动数量 per 商品条码 from 库存信息, and is joined on c.操作ID=b.商品条码. b has
            ' one row per key, so max(b.变动数量) just carries that single sum through the group by.
            ' strWhere comes straight after the quoted operator literal and so must start with
            ' "and".
            strSql = "select c.商品条码,c.商品名称,sum(a.销售数量) as 商品数量,sum(a.销售总金额) as 商品金额,max(b.变动数量) as 库存量" _
                    & " from POS销售商品 a,(select 商品条码,sum(变动数量) as 变动数量 from 库存信息 group by 商品条码) b,商品信息 c " & " where " _
                    & " a.商品操作ID=c.操作ID and c.操作ID=b.商品条码 and " _
                    & " a.操作员='" & Replace(strVVId, "'", "''") & "' " & strWhere _
                    & " group by c.商品条码,c.商品名称"
        Else
            strSql = "select c.商品条码,c.商品名称,sum(a.销售数量) as 商品数量,sum(a.销售总金额) as 商品金额,max(b.变动数量) as 库存量" _
                   & " from POS销售商品 a,(select 商品条码,sum(变动数量) as 变动数量 from 库存信息 group by 商品条码) b,商品信息 c " & " where " _
                   & " a.商品操作ID=c.操作ID and c.操作ID=b.商品条码 and " _
                   & " a.操作员='" & Replace(strVVId, "'", "''") & "'" _
                   & " group by c.商品条码,c.商品名称"
        End If

        dsSpxsIn.Clear()

        Try

            dsSpxsIn.Merge(GetDataSet(strSql, "POS销售商品"))

            ' There is no row check before this loop; a failed query or a missing column is caught
            ' below and the cleared dataset is returned.
            For Each dr As DataRow In dsSpxsIn.Tables(0).Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next

        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try


        Return dsSpxsIn

    End Function

    ''' <summary>
    ''' 插入盘点信息
    ''' </summary>
    ''' <param name="rowPdxxIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertPdxx(ByVal rowPdxxIn As dsPdxx.PDXXRow) As Integer


        ' Company and user are stamped from the current session before the insert, overwriting any
        ' values the caller set.
        rowPdxxIn.CO_ID = CDec(gVvCoId)
        rowPdxxIn.VV_ID = CDec(gVvUserId)

        Return InsertData(rowPdxxIn)
    End Function


    ''' <summary>
    ''' 获取盘点信息
    ''' </summary>
    ''' <param name="VVId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPdxxTopFive(ByVal dsPdxxIn As dsPdxx, ByVal VVId As Decimal) As dsPdxx

        Dim strSql As String

        ' Returns the five most recent count records for operator VVId, newest PDDATE first. VVId
        ' is a Decimal and is written as an unquoted number.
        strSql = "select top 5 * from PDXX where Czy=" & VVId.ToString() & " order by PDDATE desc"

        dsPdxxIn.Clear()
        Try
            ' The target table name comes from the typed dataset's own first table, so the merged
            ' rows land in the typed PDXX table.
            dsPdxxIn.Merge(GetDataSet(strSql, dsPdxxIn.Tables(0).TableName))
            Return dsPdxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsPdxxIn
        End Try

    End Function
    Public Function GetPdxx(ByVal dsPdxxIn As dsPdxx, ByVal VVId As Decimal) As dsPdxx

        Dim strSql As String

        ' Same as GetPdxxTopFive but without the five-row limit.
        strSql = "select * from PDXX where Czy=" & VVId.ToString() & " order by PDDATE desc"

        dsPdxxIn.Clear()
        Try
            dsPdxxIn.Merge(GetDataSet(strSql, dsPdxxIn.Tables(0).TableName))
            Return dsPdxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsPdxxIn
        End Try
    End Function


    '
    '获取本地商品盘点
    '


    Public Function GetLocalPdxx(ByVal dsPdxxIn As DataSet) As DataSet

        Dim strSql As String
        ' Puts the counted total beside the book stock per product. Subquery a sums PDSL and takes
        ' the latest PDDATE per SPTM, b holds the company's products, and c sums 变动数量 per 商品操作ID.
        ' These are inner joins, so a product needs both a count and a stock record to appear. For
        ' example, counts of 3 and 4 on one barcode give 实盘数量 7, stamped with the later date.
        strSql = "select a.盘点时间,b.操作ID,b.商品条码,b.商品名称,b.规格型号,b.商品单位," & vbCrLf
        strSql = strSql & "a.实盘数量,c.帐面数量,b.预设售价  " & vbCrLf
        strSql = strSql & "from (select SPTM, max(PDDATE) as 盘点时间,sum(PDSL) as 实盘数量 from PDXX where CO_ID=" & Me.gVvCoId & " group by SPTM) a,  " & vbCrLf
        strSql = strSql & "(select 商品信息.操作ID,商品信息.商品条码,商品信息.商品名称,商品信息.规格型号,商品信息.商品单位,商品信息.预设售价 from 商品信息 where CO_ID=" & Me.gVvCoId & ") b, " & vbCrLf
        strSql = strSql & "(select 商品操作ID,sum(变动数量) as 帐面数量 from 库存信息 where CO_ID=" & Me.gVvCoId & " group by 商品操作ID) c " & vbCrLf
        ' Counts are matched to products by barcode (SPTM to 商品条码), and stock is matched by
        ' product ID.
        strSql = strSql & "where a.SPTM=b.商品条码 and c.商品操作ID=b.操作ID " & vbCrLf

        dsPdxxIn.Clear()

        Try
            dsPdxxIn.Merge(GetDataSet(strSql, "PDXX"))
            For Each dr As DataRow In dsPdxxIn.Tables(0).Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next
            Return dsPdxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsPdxxIn
        End Try
    End Function

    ''' <summary>
    ''' 查找没有盘的点
    ''' </summary>
    ''' <param name="dsPdxxIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLocalNotPdxx(ByVal dsPdxxIn As DataSet) As DataSet

        Dim strSql As String
        ' Lists the current company's products that have stock records but whose 商品条码 appears in
        ' no PDXX row. Because of the inner join with 库存信息, the summed 帐面数量 is the book stock.
        strSql = " select b.操作ID,b.商品条码,b.商品名称,b.规格型号,b.商品单位, sum(c.变动数量) as 帐面数量,avg(b.预设售价) as 预设售价" & vbCrLf
        strSql = strSql & " from 商品信息 b,库存信息 c" & vbCrLf
        strSql = strSql & " where  b.操作ID=c.商品条码" & vbCrLf
        ' The PDXX subquery has no company filter, so a count by any company excludes the barcode.
        ' Under SQL "not in" semantics, a NULL SPTM in PDXX makes the condition false for every
        ' product.
        strSql = strSql & " and (b.商品条码 not in (select SPTM from PDXX))" & vbCrLf
        strSql = strSql & " and (b.CO_ID=" & Me.gVvCoId & ")" & vbCrLf
        strSql = strSql & " group by b.操作ID,b.商品条码,b.商品名称,b.规格型号,b.商品单位"

        dsPdxxIn.Clear()


        Try
            dsPdxxIn.Merge(GetDataSet(strSql, "PDXX"))

            For Each dr As DataRow In dsPdxxIn.Tables(0).Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next
            Return dsPdxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsPdxxIn
        End Try

    End Function



    Public Function GetLocalPdxx2Kcxx(ByVal dsPdxxIn As DataSet) As DataSet

        Dim strSql As String

        ' 盈亏数量 is counted minus book quantity; for example, 10 counted against 12 on the books
        ' gives -2. Both a and c are pre-aggregated to one row per key, so the outer sums just
        ' pass those totals through.
        strSql = "select b.操作ID,b.商品条码,b.商品名称,b.规格型号,b.商品单位,(sum(a.PDSLSUM)-sum(c.变动数量SUM)) as 盈亏数量,avg(b.预设售价) as 预设售价" & vbCrLf
        strSql = strSql & "from (select SPTM,sum(PDSL) as PDSLSUM from PDXX group by SPTM) a," & vbCrLf
        strSql = strSql & "商品信息 b," & vbCrLf
        strSql = strSql & "(select 商品条码,sum(变动数量) as 变动数量SUM  from 库存信息 group by 商品条码) c" & vbCrLf
        strSql = strSql & "where a.SPTM=b.商品条码" & vbCrLf
        strSql = strSql & "and b.操作ID=c.商品条码" & vbCrLf
        strSql = strSql & "group by b.操作ID,b.商品条码,b.商品名称,b.规格型号,b.商品单位"

        dsPdxxIn.Clear()


        Try
            dsPdxxIn.Merge(GetDataSet(strSql, "PDXX"))
            ' 商品名称 is returned as stored here, without DecryptString, and no company filter is
            ' applied.
            Return dsPdxxIn

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsPdxxIn
        End Try


    End Function

    Public Function TruncateLocalPdxx() As Integer
        Dim strSql As String

        ' Deletes every PDXX row regardless of company. There is no Try, so errors propagate to
        ' the caller.
        strSql = "delete from PDXX "
        Return ExecuteSql(strSql)

    End Function

    Public Function DelLocalPdxx(ByVal strSptm As String) As Integer
        Dim strSql As String

        strSql = "delete from PDXX where sptm='" & Replace(strSptm, "'", "''") & "'"

        Try
            ' Any exception becomes -1 without being traced, which lets callers tell a failure
            ' apart from a normal result.
            Return ExecuteSql(strSql)
        Catch ex As Exception
            Return -1
        End Try


    End Function

    ''' <summary>
    ''' 添加库存信息
    ''' </summary>
    ''' <param name="rowKcxxIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertKcxx(ByVal rowKcxxIn As dsKcxx.库存信息Row) As Integer

        Try
            ' Stamps the session user and company. If anything throws, the error is traced and the
            ' function falls off its end, returning the Integer default 0.
            rowKcxxIn.VV_ID = CDec(gVvUserId)
            rowKcxxIn.CO_ID = CDec(gVvCoId)
            Return InsertData(rowKcxxIn)

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Exit Try
        End Try

    End Function
    '
    '根据库存操作ID删除库存操作记录
    '
    Public Function DelKcxxByKcCzid(ByVal strSpkcCzid As String) As Integer
        Dim strSql As String
        ' Removes one stock movement by its 操作ID. Exceptions are not caught here.
        strSql = "delete from 库存信息 where 操作ID='" & Replace(strSpkcCzid, "'", "''") & "'"
        Return ExecuteSql(strSql)

    End Function
    Public Function GetKcxxByCode(ByVal dsKcxxIn As dsKcxx, ByVal strTmCode As String) As dsKcxx
        Dim strSql As String

        ' Loads every stock movement for one barcode, highest 操作ID first.
        strSql = "select * from 库存信息 where  商品条码='" & Replace(strTmCode, "'", "''") & "' order by 操作ID desc"

        Try
            dsKcxxIn.Clear()
            dsKcxxIn.Merge(GetDataSet(strSql, "库存信息"))
            Return dsKcxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsKcxxIn
        End Try

    End Function
    ''' <summary>
    ''' 查询商品信息
    ''' </summary>
    ''' <param name="dsKcxxIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryKcxxAndSpxx(ByVal dsKcxxIn As dsKcxx, ByVal strWhere As String) As dsKcxx

        Dim strSql1 As String, strSql2 As String
        Dim strSql As String

        ' The same filter goes into both queries through the shared alias "a", so any column it
        ' names must exist in both 库存信息 and 商品信息. A filter without a leading "and" gets one added.
        If strWhere <> "" Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                strSql1 = "select * from 库存信息 a where 1=1 " & strWhere
                strSql2 = "select * from 商品信息 a where 1=1 " & strWhere
            Else
                strSql1 = "select * from 库存信息 a where 1=1 and " & strWhere
                strSql2 = "select * from 商品信息 a where 1=1 and " & strWhere
            End If
        Else
            strSql1 = "select * from 库存信息 a where 1=1 "
            strSql2 = "select * from 商品信息 a where 1=1 "
        End If

        ' Both tables are limited to the current company; the DICT_KCBD lookup table is loaded
        ' whole.
        strSql1 = strSql1 & " and a.CO_ID=" & gVvCoId
        strSql2 = strSql2 & " and a.CO_ID=" & gVvCoId

        strSql1 = strSql1 & " order by a.操作ID"
        strSql2 = strSql2 & " order by a.操作ID"
        strSql = "select * from  DICT_KCBD"

        dsKcxxIn.Clear()

        Try
            dsKcxxIn.Merge(GetDataSet(strSql1, "库存信息"))
            dsKcxxIn.Merge(GetDataSet(strSql2, "商品信息"))
            dsKcxxIn.Merge(GetDataSet(strSql, "DICT_KCBD"))
            ' Only the 商品信息 table carries encrypted names, so only its rows are decrypted.
            For Each dr As DataRow In dsKcxxIn.商品信息.Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next
            Return dsKcxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsKcxxIn
        End Try

    End Function
    ''' <summary>
    ''' 查询库存商品
    ''' </summary>
    ''' <param name="dsKcxxIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryKcxxDetail(ByVal dsKcxxIn As DataSet, ByVal strWhere As String) As DataSet

        Dim strSql As String

        If strWhere <> "" Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                strSql = "select a.操作ID,b.商品条码,b.商品名称,B.所属类别,a.原有库存,a.变动原因,a.变动数量,a.库存数量,a.预设售价" & _
                               " from 库存信息 A,商品信息 B " & _
                               "where a.商品操作ID=b.操作ID " & strWhere
            Else
                strSql = "select a.操作ID,b.商品条码,b.商品名称,B.所属类别,a.原有库存,a.变动原因,a.变动数量,a.库存数量,a.预设售价" & _
                                            " from 库存信息 A,商品信息 B " & _
                                            "where a.商品操作ID=b.操作ID and " & strWhere
            End If
        Else
            strSql = "select a.操作ID,b.商品条码,b.商品名称,B.所属类别,a.原有库存,a.变动原因,a.变动数量,a.库存数量,a.预设售价" & _
                                            " from 库存信息 A,商品信息 B " & _
                                            "where a.商品操作ID=b.操作ID "

        End If
        ' The company filter is appended after strWhere, so it applies whichever branch built the
        ' query.
        strSql = strSql & " and A.CO_ID=" & gVvCoId

        strSql = strSql & " order by a.操作ID"


        dsKcxxIn.Clear()

        Try
            ' The caller's dataset was cleared above, but here the local parameter is replaced by
            ' a new dataset. The rows therefore reach the caller only through the return value,
            ' not through the object passed in.
            dsKcxxIn = GetDataSet(strSql, "库存信息")

            For Each dr As DataRow In dsKcxxIn.Tables(0).Rows
                dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
            Next

            Return dsKcxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsKcxxIn
        End Try

    End Function

    ''' <summary>
    ''' 查询库存永动信息
    ''' </summary>
    ''' <param name="dsKcxxIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetQryKcxx(ByVal dsKcxxIn As DataSet, ByVal strWhere As String) As DataSet

        Dim strSql As String

        ' The filter is trimmed before the length test, so a whitespace-only filter takes the
        ' no-filter branch.
        If strWhere.Trim.Length > 0 Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                ' Stock per product is the sum of its movements, and 库存金额 multiplies that sum by
                ' the price. Every joined row in a group shares one b.预设售价, so avg returns that
                ' price; for example, movements +10 and -3 at 5 give 7 and 35.
                strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量 ,avg(b.预设售价) as  预设售价,(sum(a.变动数量)* avg(b.预设售价)) as 库存金额"
                strSql = strSql & " from 库存信息 A,商品信息 B "
                strSql = strSql & " where a.商品操作ID=b.操作ID "
                strSql = strSql & "  " & strWhere

            Else
                strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量 ,avg(b.预设售价) as  预设售价,(sum(a.变动数量)* avg(b.预设售价)) as 库存金额"
                strSql = strSql & " from 库存信息 A,商品信息 B "
                strSql = strSql & " where a.商品操作ID=b.操作ID "
                strSql = strSql & " and " & strWhere
            End If
        Else
            strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量 ,avg(b.预设售价) as  预设售价, (sum(a.变动数量)* avg(b.预设售价)) as 库存金额 "
            strSql = strSql & " from 库存信息 A,商品信息 B "
            strSql = strSql & " where a.商品操作ID=b.操作ID "
        End If
        strSql = strSql & " and A.CO_ID=" & gVvCoId
        strSql = strSql & " group by b.操作ID,b.商品条码,b.商品名称,B.所属类别"

        dsKcxxIn.Clear()


        Try
            ' As in GetQryKcxxDetail, only the returned dataset holds the rows.
            dsKcxxIn = GetDataSet(strSql, "库存信息")

            If IsNotRowNull(dsKcxxIn) Then
                For Each dr As DataRow In dsKcxxIn.Tables(0).Rows
                    dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
                Next
            End If

            Return dsKcxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsKcxxIn
        End Try

    End Function
    Public Function GetQryKcyj(ByVal dsKcxxIn As DataSet, ByVal strWhere As String) As DataSet

        Dim strSql As String

        If strWhere.Trim.Length > 0 Then
            If strWhere.Trim.ToLower.StartsWith("and") Then
                ' Same stock sums as GetQryKcxx, kept only for products below their lower limit.
                ' 库存下限 and 预设售价 are constant within each product group, so max just carries them
                ' through the group by. No company filter is added here.
                strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量,max(b.库存下限) as 库存下限 ,max(b.预设售价) as  预设售价,(sum(a.变动数量)* avg(b.预设售价)) as 库存金额"
                strSql = strSql & " from 库存信息 A,商品信息 B "
                strSql = strSql & " where a.商品操作ID=b.操作ID "
                strSql = strSql & "  " & strWhere

            Else
                strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量 ,max(b.库存下限) as 库存下限,max(b.预设售价) as  预设售价,(sum(a.变动数量)* avg(b.预设售价)) as 库存金额"
                strSql = strSql & " from 库存信息 A,商品信息 B "
                strSql = strSql & " where a.商品操作ID=b.操作ID "
                strSql = strSql & " and " & strWhere
            End If
        Else
            strSql = "select b.操作ID,b.商品条码,b.商品名称,B.所属类别,sum(a.变动数量) as 库存数量,max(b.库存下限) as 库存下限 ,max(b.预设售价) as  预设售价, (sum(a.变动数量)* avg(b.预设售价)) as 库存金额 "
            strSql = strSql & " from 库存信息 A,商品信息 B "
            strSql = strSql & " where a.商品操作ID=b.操作ID "
        End If
        strSql = strSql & " group by b.操作ID,b.商品条码,b.商品名称,B.所属类别"
        ' The comparison is strict: stock 3 against a limit of 5 is kept, but 5 against 5 is not.
        strSql = strSql & " having(sum(a.变动数量) < max(b.库存下限))"
        dsKcxxIn.Clear()


        Try
            dsKcxxIn = GetDataSet(strSql, "库存信息")

            If Not IsNothing(dsKcxxIn) Then
                If dsKcxxIn.Tables.Count > 0 Then

                    For Each dr As DataRow In dsKcxxIn.Tables(0).Rows
                        dr("商品名称") = sEncry.DecryptString(dr("商品名称"))
                    Next
                End If
            End If

            Return dsKcxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsKcxxIn
        End Try

    End Function

    Public Function GetCurKcslBySpczid(ByVal strSpxxCzid As String) As Integer
        Try
            Dim dsTemp As New DataSet


            ' The filter has no leading "and", so GetQryKcxx adds it. The product ID's quotes are
            ' doubled.
            dsTemp = GetQryKcxx(dsTemp, " a.商品操作ID='" & Replace(strSpxxCzid, "'", "''") & "'")


            If Not IsNothing(dsTemp) Then
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    ' Column 4 is 库存数量 in GetQryKcxx's select list (操作ID, 商品条码, 商品名称, 所属类别, 库存数量).
                    ' CInt rounds half to even, so 2.5 gives 2.
                    Return CInt(dsTemp.Tables(0).Rows(0).Item(4))
                Else
                    ' No stock rows, no dataset, and an exception all give 0, so a 0 result can't
                    ' be told apart from a failure.
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' 添加库存数量
    ''' </summary>
    ''' <param name="iCause"></param>
    ''' <param name="VvId"></param>
    ''' <param name="strSpCzid"></param>
    ''' <param name="dSl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddKcsl(ByVal iCause As PCLASS_B001.pub.EnumKcbdType, ByVal VvId As String, ByVal strSpCzid As String, ByVal dSl As Decimal, mPrice As Decimal) As Integer
        ' Forwards every argument unchanged to AddKcslByCzid, passing an empty string as its first
        ' argument.
        Return AddKcslByCzid("", iCause, VvId, strSpCzid, dSl, mPrice)

    End Function

    ''' <summary>
    ''' 获取会员信息表
    ''' </summary>
    ''' <param name="dsHyxxIn"></param>
    ''' <param name="strWhere"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetHyxx(ByVal dsHyxxIn As dsHyxx, ByVal strWhere As String) As dsHyxx

        Dim strSql As String
        If strWhere <> "" Then
            ' strWhere is appended after "1=1" with no "and" added, so callers must supply the
            ' connector. The query goes through GetCoDataSet rather than GetDataSet.
            strSql = "select * from HYXX where  1=1 " & strWhere
        Else
            strSql = "select * from HYXX where 1=1 "
        End If

        dsHyxxIn.Clear()
        Try
            dsHyxxIn.Merge(GetCoDataSet(strSql, dsHyxxIn.Tables(0).TableName))
            Return dsHyxxIn
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return dsHyxxIn
        End Try

    End Function

    Public Function InsertHyxx(ByVal rowHyxxIn As dsHyxx.HYXXRow) As Integer


        ' Stamps the session user and company before the insert.
        rowHyxxIn.VV_ID = CDec(gVvUserId)
        rowHyxxIn.CO_ID = CDec(gVvCoId)

        Return InsertData(rowHyxxIn)
    End Function

    ''' <summary>
    ''' 插入会员积分信息
    ''' </summary>
    ''' <param name="rowHyjfIn">积分的值都是正数,bAdd=true时代表增加，=false时代表减少</param>
    ''' <param name="bAdd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertHyjf(ByVal rowHyjfIn As dsHyjf.HYJFRow, ByVal bAdd As Boolean) As Integer
        Try

            ' Callers pass a positive USEDSCORE. A deduction is negated in the caller's row
            ' itself, so both UpdateHyScore and the stored record get the signed value; for
            ' example, 20 with bAdd false becomes -20.
            If Not bAdd Then
                rowHyjfIn.USEDSCORE = rowHyjfIn.USEDSCORE * -1

            End If

            ' The member score update is issued before the record insert. An exception from
            ' InsertData is caught after the update has already run, and the function then returns
            ' the Integer default 0.
            UpdateHyScore(rowHyjfIn.HYID, rowHyjfIn.USEDSCORE, bAdd)


            rowHyjfIn.CO_ID = CDec(gVvCoId)
            rowHyjfIn.VV_ID = CDec(gVvUserId)

            Return InsertData(rowHyjfIn)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Exit Try
        End Try

    End Function

End Class
