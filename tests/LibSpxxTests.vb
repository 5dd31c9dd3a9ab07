Imports System.IO
Imports PCLASS_B001.pub
Imports libSpxx
Imports Xunit

''' <summary>
''' libSpxx (004) jobs through clsTSpxx / clsTCsb as the business layer calls them, on a database
''' created from libSpxx's own resources in the SQL Server stand-in.
''' </summary>
Public Class LibSpxxTests

    ''' <summary>
    ''' VvId is used as the store number, the operator and the VV number in the helpers below. The
    ''' sale line also carries CoId and VvId, so the rows the tests write share one owner.
    ''' </summary>
    Private Const CoId As String = "1"
    Private Const VvId As String = "10001"

    ''' <summary>A clsTSpxx on a new local SQL Server database built and upgraded from the resources.</summary>
    Private Shared Function NewDb(Optional ByRef sqlOut As clsTSql = Nothing) As clsTSpxx
        ' Each call gets a database of its own from NewDatabaseName, so no test sees another
        ' test's rows.
        Dim sql As New clsTSql
        sql.ConnToSQLServer(TestServers.ConnectionString(TestServers.NewDatabaseName("spxx")))
        Dim sp As New clsTSpxx
        sp.initSpxx(EnumDbType.ltSql, sql)
        sp.gVvCoId = CoId
        sp.gVvUserId = VvId
        sp.CreateDB()
        sp.CreateOrAlterTablePdxx() : sp.CreateOrAlterTableHyxx() : sp.CreateOrAlterTableHyJf()
        sp.CreateOrAlterTableCnCity() : sp.CreateOrAlterTableDictBusi() : sp.CreateOrAlterTableDictSplb()
        sp.CreateOrAlterTableSupplier() : sp.CreateOrAlterTableVVInfo() : sp.CreateOrAlterTableVVRight()
        sp.CreateOrAlterTableDbSql() : sp.CreateOrAlterTableSPTM_TMP() : sp.CreateOrAlterTableSpcg() : sp.CreateOrAlterTableKctj()
        ' Schema changes, indexes, views and seed data come after the table creation.
        ' CreatesAndUpgradesDatabaseFromResources checks the combined result, including that no
        ' defined table or view is missing.
        sp.AlterDB()
        sp.UpdateTableSchema()
        sp.DropTableIndex() : sp.CreateTableIndex()
        sp.CreateOrAlterView()
        sp.InitTableData()
        sp.UpdateSpxxDefault()
        ' sqlOut is set only after every step has run, so a caller's variable stays Nothing if a
        ' step throws. Tests that query the database directly pass their own variable.
        sqlOut = sql
        Return sp
    End Function

    Private Shared Function AddGoods(sp As clsTSpxx, barcode As String, name As String, price As Decimal, Optional lowStock As Integer = 0) As String
        ' The 商品信息 row is built from the typed dataset and passed straight to
        ' InsertLocalSpxxByRow. It is never added to the dataset's table.
        Dim ds As New dsSpxx
        Dim row = ds.商品信息.New商品信息Row
        ' The 操作ID from GetCzID is the key the tests later use for price, stock, purchase and sale
        ' lookups, which is why the helper returns it.
        row.操作ID = sp.GetCzID("311")
        row.商品条码 = barcode
        row.商品名称 = name
        row.所属类别 = "食品"
        row.预设售价 = price
        row.库存下限 = lowStock
        row.操作员 = VvId
        row.操作时间 = Now
        row.是否使用 = True
        ' Asserting exactly one affected row stops the test at a failed insert rather than at a
        ' later lookup.
        Assert.Equal(1, sp.InsertLocalSpxxByRow(row))
        Return row.操作ID
    End Function

    Private Shared Sub Purchase(sp As clsTSpxx, spCzid As String, qty As Integer, price As Decimal, Optional jhdCzid As String = "", Optional retour As Boolean = False, Optional at As Date = Nothing)
        Dim ds As New dsSpcg
        Dim row = ds.商品采购.New商品采购Row
        row.操作ID = sp.GetCzID("311")
        row.门市编号 = VvId
        row.商品操作ID = spCzid
        row.商品条码 = spCzid
        row.参考进价 = price
        row.上次进价 = 0
        row.数量 = qty
        row.操作员 = VvId
        ' A Date parameter left out is Nothing, which is DateTime.MinValue, so the comparison
        ' picks Now. Only an explicit time, as in the last-price test, makes one purchase newer
        ' than another.
        row.操作时间 = If(at = Nothing, Now, at)
        row.删除标志 = 0
        row.进货单操作ID = jhdCzid
        ' Returns go through InsertLocalSpcgThByRow with a negative quantity. For example, buying
        ' 24 and returning -4 leaves stock 20.
        If retour Then
            Assert.Equal(1, sp.InsertLocalSpcgThByRow(row))
        Else
            Assert.Equal(1, sp.InsertLocalSpcgByRow(row))
        End If
    End Sub

    ''' <summary>
    ''' Builds a one-line sale in memory: a POS销售单 head and one POS销售商品 line, linked by 销售操作ID to
    ''' the head's 操作ID. Nothing is written until the caller passes the dataset to InsertSpxs or
    ''' InsertSpth.
    ''' </summary>
    Private Shared Function NewSale(sp As clsTSpxx, spCzid As String, name As String, qty As Double, price As Decimal) As dsSpxs
        Dim ds As New dsSpxs
        Dim head = ds.POS销售单.NewPOS销售单Row
        head.操作ID = sp.GetCzID("XSD")
        head.销售日期 = Now
        ' qty is a Double, so CDec keeps the amounts Decimal. Three units at 3.5 give 10.5 for the
        ' payable, paid, total and discounted amounts, and a negative quantity gives negative
        ' amounts for a return.
        head.应付金额 = CDec(qty) * price
        head.实付金额 = CDec(qty) * price
        head.操作员 = VvId
        head.操作时间 = Now
        ds.POS销售单.AddPOS销售单Row(head)
        Dim line = ds.POS销售商品.NewPOS销售商品Row
        line.操作ID = sp.GetCzID("XSS")
        line.销售操作ID = head.操作ID
        line.商品操作ID = spCzid
        line.商品名称 = name
        line.销售单价 = price
        line.销售数量 = qty
        line.销售总金额 = CDec(qty) * price
        ' A rate of 1 keeps 折后金额 equal to 销售总金额.
        line.打折率 = 1
        line.折后金额 = CDec(qty) * price
        line.操作员 = VvId
        line.操作时间 = Now
        ' CoId and VvId are numeric strings that CDec converts for the decimal ID columns. A
        ' non-numeric value would throw here.
        line.CO_ID = CDec(CoId)
        line.VV_ID = CDec(VvId)
        ds.POS销售商品.AddPOS销售商品Row(line)
        Return ds
    End Function

    ''' <summary>
    ''' Gives a clsTCsb on the same connection as a NewDb database. CodeTablesAndSettings makes a
    ''' second one so that settings are read back from the database, not from the instance that
    ''' wrote them.
    ''' </summary>
    Private Shared Function NewCsb(sql As clsTSql) As clsTCsb
        Dim csb As New clsTCsb
        csb.init(EnumDbType.SqlServerCe, sql, New libUser.clsTVVReg)
        csb.gVvCoId = CoId
        csb.gVvId = VvId
        Return csb
    End Function

    <Fact>
    Public Sub CreatesAndUpgradesDatabaseFromResources()
        Dim sql As clsTSql = Nothing
        ' sql receives the connection from NewDb so the test can check tables and columns
        ' directly.
        Dim sp = NewDb(sql)
        For Each t In {"商品信息", "库存信息", "POS销售单", "POS销售商品", "商品采购", "商品调价", "进货单", "库存盘点", "库存统计",
                       "参数表", "PDXX", "HYXX", "HYJF", "DBSQL", "VVINFO", "VVRIGHT", "SUPPLIER", "SPTM_TMP", "CNCITY",
                       "DICT_BUSI", "DICT_SPLB", "DICT_KCBD", "USERS", "USERGROUP", "操作信息表", "VVCOINFO", "VVUSERS"}
            Assert.True(sql.IsExistTable(t), t)
        Next
        ' Each entry is "table.column", split on the dot into the two arguments.
        For Each tc In {"商品采购.商品操作ID", "商品采购.CO_ID", "HYXX.VV_ID", "VVINFO.CO_ID", "VVRIGHT.CO_ID", "DBSQL.VV_ID", "库存统计.CO_ID", "PDXX.CO_ID", "mycolumns.typelen"}
            Assert.True(sql.IsExistTableColumn(tc.Split("."c)(0), tc.Split("."c)(1)), tc)
        Next
        Assert.Equal(0, sp.CheckViewMissingByDefine())
        Assert.Equal(0, sp.CheckTableMissingByDefine())
        ' The ten seeded DICT_KCBD rows are the baseline that the count after the second
        ' InitTableData run is compared with.
        Assert.Equal(10, sql.GetDataSet("select * from DICT_KCBD", "DICT_KCBD").Tables(0).Rows.Count)
        Assert.True(sql.GetDataSet("select * from CNCITY where City='北京市'", "CNCITY").Tables(0).Rows.Count = 1)
        ' a second run (an upgrade of an existing database) leaves the seed rows as they are
        sp.InitTableData()
        Assert.Equal(10, sql.GetDataSet("select * from DICT_KCBD", "DICT_KCBD").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub GoodsAddFindUpdateDeleteAndBarcodes()
        Dim sp = NewDb()
        ' Two goods go in as rows and a third through InsertLocalSpxxByStr, which takes the price
        ' as a string.
        Dim czid = AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        Dim lc = AddGoods(sp, "2700012", "散装苹果", 6.8D)
        Assert.Equal(1, sp.InsertLocalSpxxByStr(VvId, "6909995550001", "雪碧", "2.5"))

        Dim ds = sp.GetSpxxFindByBarCode(New dsSpxx, "6901234567892")
        Assert.Equal(1, ds.商品信息.Count)
        Assert.Equal("可口可乐", ds.商品信息(0).商品名称)
        Assert.Equal(czid, ds.商品信息(0).操作ID)
        ' a scale barcode: "270" + 4-digit goods code, then the price in fen
        ds = sp.GetSpxxFindByBarCode(New dsSpxx, "270001200000001234")
        ' The digits 0012 after the 270 prefix match the goods stored with barcode 2700012. The
        ' trailing 1234 fen come back as its 预设售价 of 12.34 instead of the stored 6.8.
        Assert.Equal(lc, ds.商品信息(0).操作ID)
        Assert.Equal(12.34D, ds.商品信息(0).预设售价)

        Assert.True(sp.IsExistLocalSpxxFindByBarcode("6909995550001"))
        ' The price change, price read, barcode read and delete all address the goods by 操作ID.
        ' After the delete, the barcode lookup finds nothing.
        Assert.Equal(1, sp.UpdateSpxxPriceByCzid(czid, 3.8D))
        Assert.Equal(3.8D, sp.GetLocalSpxxPrice(czid))
        Assert.Equal("6901234567892", sp.GetLocalSpxxSptmByCzid(czid))
        Assert.Equal(1, sp.DeleteLocalSpxxByCzid(czid))
        Assert.False(sp.IsExistLocalSpxxFindByBarcode("6901234567892"))
    End Sub

    <Fact>
    Public Sub KeepsPriceChangeHistory()
        Dim sp = NewDb()
        Dim czid = AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        ' Each pass records one change. The old price is read before UpdateSpxxPriceByCzid, so
        ' 原先售价 holds the price being replaced: 3.5, then 3.8. Reading it after the update would
        ' store the new price instead.
        For Each price In {3.8D, 4.2D}
            Dim row = New dsSptj().商品调价.New商品调价Row
            row.操作ID = sp.GetCzID("311")
            row.门市编号 = VvId
            row.原先售价 = sp.GetLocalSpxxPrice(czid)
            row.预设售价 = price
            row.商品条码 = "6901234567892"
            row.商品操作ID = czid
            row.操作时间 = Now
            ' DeleteLocalSptjBySpCzid runs before each insert, yet the history still holds both
            ' rows afterwards, with only the newest at 删除标志=0. So the delete marks the earlier
            ' record rather than removing it.
            sp.DeleteLocalSptjBySpCzid(czid)
            Assert.Equal(1, sp.InsertLocalSptjByRow(row))
            sp.UpdateSpxxPriceByCzid(czid, price)
        Next
        Dim his = sp.GetLocalHisSptjBySpCzid(New dsSptj, czid)
        Assert.Equal(2, his.商品调价.Count)
        ' The current record is the second pass's, whose 原先售价 is 3.8, while the goods price is now
        ' 4.2.
        Dim current = his.商品调价.Select("删除标志=0")
        Assert.Single(current)
        Assert.Equal(3.8D, CDec(current(0)("原先售价")))
        Assert.Equal(4.2D, sp.GetLocalSpxxPrice(czid))
    End Sub

    <Fact>
    Public Sub PurchasesAndReturnsMoveStock()
        Dim sp = NewDb()
        Dim czid = AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        ' The order takes its date as a yyyy-MM-dd string. Its amount of 48 matches the 24 units
        ' at 2 bought against it below.
        Dim jhd = New dsJhd().进货单.New进货单Row
        jhd.操作ID = sp.GetCzID("311")
        jhd.进货日期 = Today.ToString("yyyy-MM-dd")
        jhd.应付金额 = 48 : jhd.实付金额 = 48
        jhd.操作员 = VvId : jhd.操作时间 = Now
        Assert.Equal(1, sp.InsertJhd(jhd))
        Purchase(sp, czid, 24, 2D, jhd.操作ID)
        Purchase(sp, czid, -4, 2D, "", retour:=True)
        ' Stock is purchases plus returns, 24 + (-4) = 20, and the history lists both the purchase
        ' and the return.
        Assert.Equal(20, sp.GetCurKcslBySpczid(czid))
        Assert.Equal(2, sp.GetLocalHisSpcgBySpCzid(New dsSpcg, czid).商品采购.Count)
        Assert.Equal(2D, sp.GetLocalSpcgLastPriceBySpCzid(czid))
        ' the last purchase price is the newest purchase's, not the first stored
        Purchase(sp, czid, 6, 2.5D, at:=Now.AddMinutes(1))
        Assert.Equal(2.5D, sp.GetLocalSpcgLastPriceBySpCzid(czid))
        ' Only the first purchase carries the order's 操作ID, and the query returns that one order.
        Assert.Equal(1, sp.GetQryJhd(New DataSet, "").Tables(0).Rows.Count)
        ' The view lookup takes the 操作ID of the first history row, converted to a string.
        Dim vw = sp.GetLocalVwSpcgByCzid(New dsVwSpcg, CStr(sp.GetLocalHisSpcgBySpCzid(New dsSpcg, czid).商品采购(0).操作ID))
        Assert.Equal("可口可乐", vw.VW_SPXX_SPCG(0).商品名称)
    End Sub

    <Fact>
    Public Sub SalesAndReturnsAreSavedWithStockMovements()
        Dim sp = NewDb()
        Dim czid = AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        Purchase(sp, czid, 10, 2D)
        Dim sale = NewSale(sp, czid, "可口可乐", 3, 3.5D)
        ' Saving the sale moves stock: 10 bought minus 3 sold leaves 7. InsertSpth with quantity
        ' -1 then brings it back to 8.
        sp.InsertSpxs(sale)
        Assert.Equal(7, sp.GetCurKcslBySpczid(czid))
        sp.InsertSpth(NewSale(sp, czid, "可口可乐", -1, 3.5D))
        Assert.Equal(8, sp.GetCurKcslBySpczid(czid))
        ' The filter is a SQL fragment on the alias a. Both the sale and the return come back,
        ' each with its single line.
        Dim back = sp.GetSpxs(New dsSpxs, "a.VV_ID=" & VvId)
        Assert.Equal(2, back.POS销售单.Count)
        Assert.Equal(2, back.POS销售商品.Count)
        ' Quantities are sorted so the comparison does not depend on the order the rows are read
        ' in.
        Assert.Equal({-1.0, 3.0}, back.POS销售商品.Cast(Of dsSpxs.POS销售商品Row)().Select(Function(r) r.销售数量).OrderBy(Function(x) x).ToArray())
        Dim tj = sp.GetQryTjSpxs(New DataSet, "")
        ' The summary adds the signed quantities: 3 + (-1) = 2.
        Assert.Equal(2.0, CDbl(tj.Tables(0).Rows(0)("销售数量")))
        ' two sales lines and three stock movements: each is counted once
        Dim rec = sp.GetQryPosSpxsRec(New DataSet, "", VvId).Tables(0).Rows(0)
        Assert.Equal({2.0, 8.0}, {CDbl(rec("商品数量")), CDbl(rec("库存量"))})
    End Sub

    <Fact>
    Public Sub StockQueriesWarningAndStocktake()
        Dim sp = NewDb()
        ' Both goods have a low-stock limit of 5. The first has 3 bought, below the limit, and the
        ' second has 30, so only the first appears in the warning query.
        Dim a = AddGoods(sp, "6901234567892", "可口可乐", 3.5D, lowStock:=5)
        Dim b = AddGoods(sp, "6909995550001", "雪碧", 2.5D, lowStock:=5)
        Purchase(sp, a, 3, 2D)
        Purchase(sp, b, 30, 1.5D)
        Dim kc = sp.GetQryKcxx(New DataSet, "")
        Assert.Equal(2, kc.Tables(0).Rows.Count)
        Dim yj = sp.GetQryKcyj(New DataSet, "")
        Assert.Single(yj.Tables(0).Rows.Cast(Of DataRow))
        Assert.Equal("可口可乐", CStr(yj.Tables(0).Rows(0)("商品名称")))
        Dim kx = sp.GetQryKcxxAndSpxx(New dsKcxx, "")
        Assert.Equal({2, 2}, {kx.库存信息.Count, kx.商品信息.Count})

        ' A count of 2 units against a book quantity of 3 from the purchase. GetLocalPdxx reports
        ' both figures, and GetPdxx finds the row by operator number.
        Dim pd = New dsPdxx().PDXX.NewPDXXRow
        pd.CZY = CInt(VvId) : pd.SPTM = "6901234567892" : pd.PDSL = 2 : pd.PDDATE = Now
        Assert.Equal(1, sp.InsertPdxx(pd))
        Dim local = sp.GetLocalPdxx(New DataSet)
        Assert.Equal(1, local.Tables(0).Rows.Count)
        Assert.Equal(2, CInt(local.Tables(0).Rows(0)("实盘数量")))
        Assert.Equal(3, CInt(local.Tables(0).Rows(0)("帐面数量")))
        Assert.Equal(1, sp.GetPdxx(New dsPdxx, CDec(VvId)).PDXX.Count)
    End Sub

    <Fact>
    Public Sub MembersAndPoints()
        Dim sp = NewDb()
        Dim hy = New dsHyxx().HYXX.NewHYXXRow
        hy.CZID = sp.GetCzID("311") : hy.ID = "HY0001" : hy.NAME = "张三" : hy.SCORE = 0 : hy.USEDSCORE = 0 : hy.USEDCOUNT = 0
        hy.STARTDATE = Today : hy.USESTATE = True
        Assert.Equal(1, sp.InsertHyxx(hy))
        ' Each pair is an amount and the flag passed to InsertHyjf. 100 with True and 30 with
        ' False leave SCORE 70, USEDSCORE 30 and USEDCOUNT 1, so True adds points and False spends
        ' them.
        For Each t In {Tuple.Create(100D, True), Tuple.Create(30D, False)}
            Dim jf = New dsHyjf().HYJF.NewHYJFRow
            jf.HYID = "HY0001" : jf.USEDSCORE = t.Item1 : jf.MEMOINFO = "" : jf.CZY = VvId : jf.CRDATE = Now
            Assert.Equal(1, sp.InsertHyjf(jf, t.Item2))
        Next
        ' The filter text is appended to a query, so it starts with " and".
        Dim m = sp.GetHyxx(New dsHyxx, " and ID='HY0001'").HYXX(0)
        Assert.Equal(70D, m.SCORE)
        Assert.Equal(30D, m.USEDSCORE)
        Assert.Equal(1S, m.USEDCOUNT)
        Assert.Equal(2, sp.GetHyjf(New dsHyjf, " and HYID='HY0001' order by crdate").HYJF.Count)
    End Sub

    <Fact>
    Public Sub ContactsAndSuppliers()
        Dim sp = NewDb()
        For Each co In {"可口可乐公司", "百事公司"}
            Dim ds As New dsVVInfo
            Dim r = ds.VVINFO.NewVVINFORow
            r.CO_NAME = co : r.VV_NAME = "李四" : r.IS_SUPPLIER = 1 : r.IS_PRODUCER = 0 : r.IS_STORE = 0
            ds.VVINFO.AddVVINFORow(r)
            Assert.Equal(1, sp.InsertVVInfo(ds))
        Next
        Dim all = sp.GetVVInfo(New dsVVInfo, "")
        ' Both contacts are inserted without a VV_ID and come back as 10001 and 10002 in a new
        ' database. They are sorted before comparing.
        Assert.Equal({10001D, 10002D}, all.VVINFO.Cast(Of dsVVInfo.VVINFORow)().Select(Function(r) r.VV_ID).OrderBy(Function(x) x).ToArray())
        Assert.True(sp.IsExistVVInfoByCoName("百事公司"))
        Assert.Equal(2, sp.GetVVCoList().Count)
        Assert.Equal(1, sp.DelVVInfoByCoName("百事公司"))
        Assert.False(sp.IsExistVVInfoByCoName("百事公司"))
    End Sub

    <Fact>
    Public Sub OperatorRights()
        Dim sp = NewDb()
        Assert.False(sp.IsExistVVAdmin())
        Dim r = New dsVVRight().VVRIGHT.NewVVRIGHTRow
        ' RIGHT0 set and RIGHT1 clear make the operator an administrator without POS right, as the
        ' checks below show. Before this insert the new database has no administrator.
        r.VV_ID = CDec(VvId) : r.VV_NAME = "老板" : r.RIGHT0 = 1 : r.RIGHT1 = 0
        Assert.Equal(1, sp.InsertVVRight(r))
        Assert.True(sp.IsExistVVAdmin())
        Assert.True(sp.CheckVVAdminRightByVVId(VvId))
        Assert.False(sp.CheckVVPosRightByVVId(VvId))
        Assert.Equal(1, sp.DelVVRightByVVId(VvId))
        Assert.False(sp.IsExistVVRightByVVId(VvId))
    End Sub

    <Fact>
    Public Sub CodeTablesAndSettings()
        Dim sql As clsTSql = Nothing
        NewDb(sql)
        Dim csb = NewCsb(sql)
        ' UpdateCsbDefaultValue fills the parameter table, and the counts 5 and 10 are what the
        ' two types hold after it.
        csb.UpdateCsbDefaultValue()
        Assert.Equal(5, csb.GetCsbFilterByTypeName(New dsCsb, "商品类别").参数表.Count)
        Assert.Equal(10, csb.GetCsbParaNameList("库存变动类型", New Hashtable).Count)
        csb.InsertCsbSpLb("06", "调味品")
        Assert.True(csb.IsExistByTypeCode(CStr(clsTCsb.tyTypeCode.商品类别), "06"))
        Assert.Equal(1, csb.DeleteCsb("65", "06"))
        Assert.False(csb.IsExistByTypeCode("65", "06"))
        ' LED settings: written by Config under optHandId, read by the POS under Pubshared
        csb.InsertGlobalParaMemo("cbkShowLED.Checked", "True", clsTCsb.EffectRange.optHandId)
        Assert.Equal("True", NewCsb(sql).GetGlobalParaMemo("cbkShowLED.Checked", clsTCsb.EffectRange.Pubshared))
        ' frmDBSetup writes and reads without a scope
        csb.InsertGlobalParaMemo("DBSERVER", "127.0.0.1")
        csb.InsertGlobalParaMemo("DBSERVER", "localhost")
        Assert.Equal("localhost", NewCsb(sql).GetGlobalParaMemo("DBSERVER"))
    End Sub

    <Fact>
    Public Sub ProfitAnalysis()
        Dim sp = NewDb()
        Dim czid = AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        Dim jhd = New dsJhd().进货单.New进货单Row
        jhd.操作ID = sp.GetCzID("311") : jhd.进货日期 = Today.ToString("yyyy-MM-dd") : jhd.应付金额 = 20 : jhd.实付金额 = 20
        jhd.操作员 = VvId : jhd.操作时间 = Now
        sp.InsertJhd(jhd)
        Purchase(sp, czid, 10, 2D, jhd.操作ID)
        sp.InsertSpxs(NewSale(sp, czid, "可口可乐", 4, 3.5D))
        ' The range runs from today to tomorrow as yyyy-MM-dd strings, so today's purchase and
        ' sale fall inside it.
        Dim r = sp.getLrfxResult(Today.ToString("yyyy-MM-dd"), Today.AddDays(1).ToString("yyyy-MM-dd"))
        Assert.Equal(1, r.iReturn)
        Assert.Equal(1, r.dCgJhDCount)
        ' The purchase total is reported as negative, so profit is sales plus purchases: 4 × 3.5 =
        ' 14, and 14 + (-20) = -6.
        Assert.Equal(-20D, r.dCgJhJeSum)
        Assert.Equal(1, r.dCgJhSpCount)
        Assert.Equal(14D, r.dXshzJeSum)
        Assert.Equal(-6D, r.dLrhzProfit)
    End Sub

    <Fact>
    Public Sub BacksUpTheDatabase()
        Dim sql As New clsTSql
        ' This test uses a fixed database name and only CreateDB, not the full NewDb chain, before
        ' adding one goods row and backing up.
        sql.ConnToSQLServer(TestServers.ConnectionString("jalderix"))
        Dim sp As New clsTSpxx
        sp.initSpxx(EnumDbType.ltSql, sql)
        sp.gVvCoId = CoId : sp.gVvUserId = VvId
        sp.CreateDB()
        AddGoods(sp, "6901234567892", "可口可乐", 3.5D)
        Dim file = Path.Combine(TestServers.SqlDataDir, "jalderix_backup.bak")
        ' The backup goes under TestServers.SqlDataDir, and the test checks that the file exists
        ' and is not empty.
        Assert.True(sp.BackupDb(file))
        Assert.True(IO.File.Exists(file) AndAlso New FileInfo(file).Length > 0)
    End Sub

End Class
