Imports PCLASS_B001.pub

''' <summary>
''' Base of clsTSpxx: the stock movement that ties 商品信息, 库存信息 and the business table that
''' caused it (商品采购, POS销售商品, 报损/报溢) together. Each purchase, return, sale and stock
''' correction adds one 库存信息 row through AddKcslByCzid.
''' </summary>
Public Class clsTThreeTableData

    ''' <summary>
    ''' Adds one 库存信息 movement for the goods strSpCzid: 变动原因 iCause, 变动数量 dSl (negative
    ''' for goods going out), 预设售价 mPrice, 操作员 VvId, with 原有库存 the stock before and 库存数量
    ''' the stock after. czid is the movement's 操作ID; "" takes a new one. 商品条码 holds the goods'
    ''' 操作ID as the stock queries join it. Returns the rows inserted (1), or 0/-1 on failure.
    ''' </summary>
    Public Function AddKcslByCzid(ByVal czid As String, ByVal iCause As EnumKcbdType, ByVal VvId As String, ByVal strSpCzid As String, ByVal dSl As Decimal, ByVal mPrice As Decimal) As Integer
        Dim sSpxx As clsTSpxx = DirectCast(Me, clsTSpxx)
        Try
            Dim dsKcxxMe As New dsKcxx
            Dim rowKcxx As dsKcxx.库存信息Row = dsKcxxMe.库存信息.New库存信息Row
            Dim dKcsl As Decimal = sSpxx.GetCurKcslBySpczid(strSpCzid)
            If String.IsNullOrEmpty(czid) Then czid = sSpxx.GetCzID("311")
            rowKcxx.操作ID = czid
            rowKcxx.门市编号 = sSpxx.gVvCoId
            rowKcxx.商品条码 = strSpCzid
            rowKcxx.商品操作ID = strSpCzid
            rowKcxx.原有库存 = dKcsl
            rowKcxx.变动原因 = CByte(iCause)
            rowKcxx.变动数量 = CInt(dSl)
            rowKcxx.库存数量 = dKcsl + dSl
            rowKcxx.预设售价 = mPrice
            rowKcxx.操作员 = VvId
            rowKcxx.操作时间 = Now()
            rowKcxx.删除标志 = 0
            Return sSpxx.InsertKcxx(rowKcxx)
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            Return -1
        End Try
    End Function

End Class
