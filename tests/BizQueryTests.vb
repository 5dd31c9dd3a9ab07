Imports System.IO
Imports System.Windows.Forms
Imports PCLASS_B001.pub
Imports bizSpxx.pub
Imports Xunit

''' <summary>
''' bizSpxx member, contact, data-mail, query and report members, called as the screens call
''' them, against the SQL Server stand-in (local database, and a user-centre database for data mail).
''' </summary>
<Collection("bizSpxx")>
Public Class BizQueryTests

    ''' <summary>
    ''' Ticks modulo 1e9, zero-padded to nine digits: a tick count ending in 42 gives "000000042".
    ''' Tests append it to barcodes, order ids and folder names so that runs sharing a database or
    ''' temp folder do not collide.
    ''' </summary>
    Private Shared Function Tag() As String
        Return (CLng(Now.Ticks Mod 1000000000L)).ToString("000000000")
    End Function

    ''' <summary>
    ''' Writes the member straight into HYXX. The CZID is "HY" plus the card id, used score and use
    ''' count start at zero, and CO_ID 1 and VV_ID 10001 are fixed, so only the id, name, mobile and
    ''' starting score vary.
    ''' </summary>
    Private Shared Sub AddMember(conn As String, strId As String, strName As String, strMobile As String, dScore As Decimal)
        BizTestSetup.Exec(conn, "insert into HYXX (CZID,ID,NAME,MOBILE,SCORE,USEDSCORE,USEDCOUNT,CO_ID,VV_ID) values (@c,@id,@n,@m,@s,0,0,1,10001)",
                          "@c", "HY" & strId, "@id", strId, "@n", strName, "@m", strMobile, "@s", dScore)
    End Sub

    ''' <summary>
    ''' Builds a VVINFO row in the typed dataset with a VV_ID taken from the library's own
    ''' generator, then stores it through InsertVVInfoByRow rather than raw SQL. The assert fails
    ''' the test if no row was written.
    ''' </summary>
    Private Shared Sub AddContact(biz As clsTBizSpxx, strName As String, strCo As String, bSupplier As Boolean, Optional strMobile As String = "")
        Dim ds As New libSpxx.dsVVInfo
        Dim row = ds.VVINFO.NewVVINFORow
        row.VV_ID = CDec(biz.sSpxxMod.sSpxx.GetVVInfoNewVVID())
        row.VV_NAME = strName
        row.CO_NAME = strCo
        row.VV_MOBILE = strMobile
        row.IS_SUPPLIER = CByte(If(bSupplier, 1, 0))
        row.IS_PRODUCER = 0
        ds.VVINFO.AddVVINFORow(row)
        Assert.True(biz.sSpxxMod.sSpxx.InsertVVInfoByRow(row) > 0)
    End Sub

    <Fact>
    Public Sub MemberSearchThenDelete_FindsByNameOrPhoneAndDeletesWithoutAsking()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' Both mobiles share "0000000" but the names differ, so one search can match by name and
        ' another by phone.
        AddMember(conn, "C001", "张三", "13900000001", 0)
        AddMember(conn, "C002", "李四", "13900000002", 0)
        Dim ds As New libSpxx.dsHyxx
        ' A one-character name fragment matches only the first member.
        biz.bizHyxxQryRow("张", ds)
        Assert.Equal(1, ds.HYXX.Count)
        ' A fragment found in both mobiles returns 2, not 1 plus 2, so each query replaces the
        ' rows left in ds.
        biz.bizHyxxQryRow("0000000", ds)
        Assert.Equal(2, ds.HYXX.Count)

        biz.bizHyxxQryRow("李四", ds)
        ' Deleting the found row returns 1 and removes it both from ds and from HYXX, while the
        ' other member's row stays.
        Assert.Equal(1, biz.bizHyxxDeleteRow(ds.HYXX(0), MsgBoxResult.No, ds))
        Assert.Equal(0, ds.HYXX.Count)
        Assert.Equal(0, CInt(BizTestSetup.Scalar(conn, "select count(1) from HYXX where ID='C002'")))
        Assert.Equal(1, CInt(BizTestSetup.Scalar(conn, "select count(1) from HYXX where ID='C001'")))
    End Sub

    <Fact>
    Public Sub RedeemPoints_TakesThemOffTheCardWithHistory_RefusesMoreThanTheBalance()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        AddMember(conn, "J001", "赵六", "", 100D)
        Dim dsJf As New libSpxx.dsHyjf
        ' Redeems 30 points against the 100 passed as the balance: SCORE drops to 100 - 30 = 70,
        ' USEDSCORE becomes 30, and a HYJF history row keeps the memo.
        Dim rlt = biz.bizHyxxUseJfxx(dsJf, "J001", "30", "100.00", "换毛巾")
        Assert.True(rlt.iReturn > 0, rlt.strReturn)
        Assert.Equal(70D, CDec(BizTestSetup.Scalar(conn, "select SCORE from HYXX where ID='J001'")))
        Assert.Equal(30D, CDec(BizTestSetup.Scalar(conn, "select USEDSCORE from HYXX where ID='J001'")))
        Assert.Equal("换毛巾", CStr(BizTestSetup.Scalar(conn, "select MEMOINFO from HYJF where HYID='J001'")))

        ' Asking for 80 with 70 left is refused with return 0 and a 积分不足 message, and the balance
        ' is untouched.
        rlt = biz.bizHyxxUseJfxx(dsJf, "J001", "80", "70.00", "")
        Assert.Equal(0, rlt.iReturn)
        Assert.Contains("积分不足", rlt.strReturn)
        Assert.Equal(70D, CDec(BizTestSetup.Scalar(conn, "select SCORE from HYXX where ID='J001'")))
        ' An unknown card id is a third outcome, a negative return, distinct from the 0 of a
        ' refusal.
        Assert.True(biz.bizHyxxUseJfxx(dsJf, "NOCARD", "1", "0", "").iReturn < 0)
    End Sub

    <Fact>
    Public Sub ContactsTreeListSearchAndDelete_ByKind()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' One plain contact with a mobile and one supplier with a company name, so the tree and
        ' kind filters can tell them apart.
        AddContact(biz, "小王", "", False, "13800000011")
        AddContact(biz, "老李", "百货批发", True)

        ' The root nodes are found by their keys VV_FRIEND and VV_SUPPLIER, and the fill adds
        ' children under them.
        Dim tv As New TreeView
        tv.Nodes.Add("VV_FRIEND", "联系人")
        tv.Nodes.Add("VV_SUPPLIER", "供应商")
        biz.bizFriendGetListToNodeChild(tv)
        Assert.Equal(1, tv.Nodes("VV_FRIEND").Nodes.Count)
        ' A friend child's text begins with the name and an opening bracket, while a supplier
        ' child's node Name is the company name.
        Assert.StartsWith("小王(", tv.Nodes("VV_FRIEND").Nodes(0).Text)
        Assert.Equal("百货批发", tv.Nodes("VV_SUPPLIER").Nodes(0).Name)

        Dim ds As New libSpxx.dsVVInfo
        ' The node name chooses the kind: VV_SUPPLIER yields the one supplier and ALL yields both.
        ' The 2 after 1 shows that ds is refilled, not appended to.
        biz.bizFriendGetDsVVInfoByNodeName("VV_SUPPLIER", ds)
        Assert.Equal(1, ds.VVINFO.Count)
        biz.bizFriendGetDsVVInfoByNodeName("ALL", ds)
        Assert.Equal(2, ds.VVINFO.Count)

        Dim dt As New DataTable
        ' The keyword matches the friend's mobile, and the matches land in dt while ds keeps both
        ' contacts for the grid below.
        biz.bizFriendFilterByKeyword("1380000", ds, dt)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("小王", dt.Rows(0)("VV_NAME"))

        ' The delete reads the grid's selected rows, so only the supplier row is selected before
        ' the call. Finally closes the hosting form even when an assert fails.
        Dim dgv = BizTestSetup.ShowGrid(ds, "VVINFO")
        Try
            dgv.ClearSelection()
            For Each r As DataGridViewRow In dgv.Rows
                If CStr(r.Cells("VV_NAME").Value) = "老李" Then r.Selected = True
            Next
            Assert.Equal(1, biz.bizFriendDeleteContactData(dgv, ds))
        Finally
            dgv.FindForm.Close()
        End Try
        Assert.Equal(0, CInt(BizTestSetup.Scalar(conn, "select count(1) from VVINFO where VV_NAME='老李'")))
        Assert.Equal(1, CInt(BizTestSetup.Scalar(conn, "select count(1) from VVINFO where VV_NAME='小王'")))
    End Sub

    <Fact>
    Public Sub ContactsCsv_ExportTemplateAndImportWithMapping()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' A fresh temp folder per run keeps earlier runs' CSV files out of the way.
        Dim dir = Path.Combine(Path.GetTempPath(), "bizvv" & Tag())
        Directory.CreateDirectory(dir)
        AddContact(biz, "小刘", "刘记", False, "13700000001")
        Dim ds As New libSpxx.dsVVInfo
        biz.bizFriendGetDsVVInfoByNodeName("ALL", ds)
        Dim strOut = Path.Combine(dir, "out.csv")
        Assert.Equal(1, biz.bizFriendExportContactDataToCsv(ds, strOut))
        Dim lines = File.ReadAllLines(strOut)
        ' The export header starts with VVID, while the template written next has the same columns
        ' without it.
        Assert.Equal("VVID,用户名,QQ,邮箱,商户名,固话,手机,地址", lines(0))
        Assert.Contains("13700000001", lines(1))
        Dim mb = biz.bizFriendExportContactMbForCsv(Path.Combine(dir, "mb.csv"))
        Assert.Equal("用户名,QQ,邮箱,商户名,固话,手机,地址", File.ReadAllLines(mb)(0))

        Dim csv = Path.Combine(dir, "in.csv")
        ' The import file names and orders its columns differently from the template. It holds a
        ' new contact, the contact already stored with the same mobile, and an all-empty line, all
        ' UTF-8 without a byte-order mark.
        File.WriteAllText(csv, "姓名,手机,单位名称,邮箱" & vbCrLf & "小陈,13600000001,陈记,chen@shop.example" & vbCrLf &
                               "小刘,13700000001,刘记," & vbCrLf & ",,," & vbCrLf, New Text.UTF8Encoding(False))
        Dim dsField As New DataSet
        ' All three data lines are read into dsField, and 3 is returned before any of them is
        ' checked.
        Assert.Equal(3, biz.bizFriendImportContactFromCsv(csv, dsField))
        ' Seven drop-down lists, in the template's column order (user name, QQ, mail, shop name,
        ' phone, mobile, address), receive the file's column names.
        Dim c = Enumerable.Range(0, 7).Select(Function(i) New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}).ToArray
        biz.bizFriendImportContactShowFields(dsField, c(0), c(1), c(2), c(3), c(4), c(5), c(6))
        ' Matching picks 姓名 for the user name, 单位名称 for the shop name and 手机 for the mobile.
        Assert.Equal("姓名", c(0).SelectedItem)
        Assert.Equal("单位名称", c(3).SelectedItem)
        Assert.Equal("手机", c(5).SelectedItem)
        Dim rtb As New RichTextBox
        ' Only one row is stored, the new contact with its mobile and mail. The row already stored
        ' and the empty line add nothing.
        Assert.Equal(1, biz.bizFriendImportContactIntoDb(dsField, New ToolStripProgressBar, rtb, c(0), c(1), c(2), c(3), c(4), c(5), c(6)))
        Assert.Equal("13600000001", CStr(BizTestSetup.Scalar(conn, "select VV_MOBILE from VVINFO where VV_NAME='小陈'")))
        Assert.Equal("chen@shop.example", CStr(BizTestSetup.Scalar(conn, "select VV_MAIL from VVINFO where VV_NAME='小陈'")))
        ' With two contacts now stored, the NONE node name yields exactly one row.
        biz.bizFriendGetDsVVInfoByNodeName("NONE", ds)
        Assert.Equal(1, ds.VVINFO.Count)
    End Sub

    ''' <summary>A user-centre database with two VV users for biz; returns (sender, receiver) VV numbers.</summary>
    Private Shared Function NewUserCentre(biz As clsTBizSpxx, ByRef strTo As String) As String
        ' Each call gets its own user-centre database. The VV user component is pointed at it
        ' before CreateUserCenterDb builds its tables.
        Dim centre = TestServers.ConnectionString(TestServers.NewDatabaseName("usr"))
        biz.sUserMod.sVVUser.ConnectionString = centre
        biz.sUserMod.sVVUser.CreateUserCenterDb()
        ' Two users are inserted with fixed filler answers and a REMAIN of 99.
        For Each strName In {"sender", "receiver"}
            BizTestSetup.Exec(centre, "insert into VVUSERS (VV_NAME,VV_PWD,ASK1,ANS1,ASK2,ANS2,ASK3,ANS3,GRADE,REMAIN,GOLDS) values (@n,'x','','','','','','',0,99,0)", "@n", strName)
        Next
        ' The generated VV_IDs are read back: the receiver's through the ByRef strTo, the sender's
        ' as the return value.
        strTo = CDec(BizTestSetup.Scalar(centre, "select VV_ID from VVUSERS where VV_NAME='receiver'")).ToString
        Return CDec(BizTestSetup.Scalar(centre, "select VV_ID from VVUSERS where VV_NAME='sender'")).ToString
    End Function

    <Fact>
    Public Sub DMail_SendTickedGoodsWithoutPrices_ListDownloadAndDelete()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim strTo As String = ""
        Dim strFrom = NewUserCentre(biz, strTo)
        BizTestSetup.AddGoods(biz, "69" & t & "01", "茶叶", "饮料", "88")
        BizTestSetup.AddGoods(biz, "69" & t & "02", "咖啡", "饮料", "66")
        Dim dsSpxx As New libSpxx.dsSpxx
        biz.bizSpxxGetSpxxFilterByTreeNode("饮料", dsSpxx)
        ' The check column must exist before binding, and the form is shown and DoEvents run so
        ' that the grid rows exist before a box is ticked. Only the first barcode is ticked.
        Dim f As New Form
        Dim dgv As New DataGridView With {.Dock = DockStyle.Fill}
        dgv.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "colSelect"})
        f.Controls.Add(dgv)
        f.Show()
        dgv.DataSource = dsSpxx
        dgv.DataMember = "商品信息"
        Application.DoEvents()
        For Each r As DataGridViewRow In dgv.Rows
            If CStr(r.Cells("商品条码").Value) = "69" & t & "01" Then r.Cells("colSelect").Value = True
        Next
        ' gVVUserID is the identity the mail goes out under, so it is set to the sender before
        ' sending and to the receiver before listing.
        biz.sUserMod.gVVUserID = strFrom
        ' The recipient list ends with a comma. With the False argument the goods arrive later
        ' with a price of 0.
        Dim rlt = biz.bizDMailSendSpxxToVVUser(strTo & ",", dgv, dsSpxx, False, "新品")
        f.Close()
        Assert.True(rlt.iReturn = 1, rlt.strReturn)
        ' The result text reports one goods item, matching the single ticked row, and the sender's
        ' spend list gains one row.
        Assert.Contains("商品1条", rlt.strReturn)
        Assert.Equal(1, biz.sUserMod.sVVUser.GetVVSpendList(strFrom).Rows.Count)

        ' The receiver (on this same local database): the goods are deleted locally first, so the download brings them back.
        biz.sUserMod.gVVUserID = strTo
        BizTestSetup.Exec(conn, "delete from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "01")
        Dim dsMail As New libUser.dsDmail
        ' The receiver sees one goods mail. A download with nothing selected returns 0, and
        ' selection is the string "True".
        Assert.Equal(1, biz.bizDMailDoDmailList(dsMail, libUser.clsTVVReg.DMailType.T_DM_Spxx, Nothing))
        Dim lbl As New ToolStripStatusLabel
        Assert.Equal(0, biz.bizDMailDoDmailDownload(dsMail, Nothing, lbl))
        dsMail.DMAIL(0).IsSelected = "True"
        Assert.Equal(1, biz.bizDMailDoDmailDownload(dsMail, Nothing, lbl))
        ' The download restores the deleted goods by barcode with their name but a 0 preset price.
        ' The list then comes back empty, so a downloaded mail drops out of it.
        Assert.Equal("茶叶", CStr(BizTestSetup.Scalar(conn, "select 商品名称 from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "01")))
        Assert.Equal(0D, CDec(BizTestSetup.Scalar(conn, "select 预设售价 from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "01")))
        Assert.Equal(0, biz.bizDMailDoDmailList(dsMail, libUser.clsTVVReg.DMailType.T_DM_Spxx, Nothing))

        ' A sales slip sent as 出货单 (SP_CKKD) shows under 接收商家发货单 (T_DM_SpXs) and becomes a purchase here; a second one is deleted.
        Dim g = biz.bizSpxxGetSpxxBySpCzid(CStr(BizTestSetup.Scalar(conn, "select 操作ID from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "02")))
        ' A sale slip of 5 units of the second goods is built in memory and mailed twice as
        ' SP_CKKD, without being saved as a sale.
        Dim dsSale As New libSpxx.dsSpxs
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSale, saleId)
        biz.bizSpPosGetSpxx(New libSpxx.dsSpxx, dsSale, "69" & t & "02", "5", saleId, 0, 0D, "0")
        Assert.Equal(1, biz.sUserMod.sVVUser.SendDMail(strFrom, strTo, dsSale, libUser.clsTVVReg.DMailType.SP_CKKD, "出货单转入库单"))
        Assert.Equal(1, biz.sUserMod.sVVUser.SendDMail(strFrom, strTo, dsSale, libUser.clsTVVReg.DMailType.SP_CKKD, "second"))
        ' Both slips list under T_DM_SpXs. Only the one whose memo is "second" is selected, so the
        ' delete removes one and leaves one.
        Assert.Equal(2, biz.bizDMailDoDmailList(dsMail, libUser.clsTVVReg.DMailType.T_DM_SpXs, Nothing))
        For Each row In dsMail.DMAIL
            row.IsSelected = If(row.DMEMO = "second", "True", "False")
        Next
        Assert.Equal(1, biz.bizDMailDoDmailDelete(dsMail, Nothing, lbl))
        Assert.Equal(1, biz.bizDMailDoDmailList(dsMail, libUser.clsTVVReg.DMailType.T_DM_SpXs, Nothing))
        dsMail.DMAIL(0).IsSelected = "True"
        ' Downloading the remaining slip stores a purchase line of 5 under the slip's id, and
        ' current stock of those goods reads 5.
        Assert.Equal(1, biz.bizDMailDoDmailDownload(dsMail, Nothing, lbl))
        Dim spCzid = CStr(BizTestSetup.Scalar(conn, "select 操作ID from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "02"))
        Assert.Equal(5, CInt(BizTestSetup.Scalar(conn, "select 数量 from 商品采购 where 进货单操作ID=@id", "@id", saleId)))
        Assert.Equal(5, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(spCzid))
    End Sub

    <Fact>
    Public Sub PurchaseQuery_DetailAndSummaryByDateCategoryAndKeyword()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g1 = BizTestSetup.AddGoods(biz, "69" & t & "11", "大米", "粮油", "50")
        Dim g2 = BizTestSetup.AddGoods(biz, "69" & t & "12", "花生油", "粮油", "80")
        Dim g3 = BizTestSetup.AddGoods(biz, "69" & t & "13", "鸡蛋", "生鲜", "1")
        Dim dsCg As New libSpxx.dsSpcg
        Dim jhd = biz.sSpxxMod.sSpxx.GetCzID("JHD")
        ' One purchase order: rice 10 at 40 and 5 at 42, oil 2 at 70, eggs 100 at 0.8. Rice and
        ' oil share the 粮油 category.
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcg, g1.操作ID, "10", "40") > 0)
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcg, g1.操作ID, "5", "42") > 0)
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcg, g2.操作ID, "2", "70") > 0)
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcg, g3.操作ID, "100", "0.8") > 0)
        Dim strToday = Today.ToShortDateString

        Dim ds As New DataSet
        ' Detail lines for today: 4 in all, 3 in 粮油, 2 matching 大米, and none in a window that ends
        ' yesterday.
        Assert.Equal(4, biz.bizGetCxSpcgDay(ds, strToday, strToday, "", ""))
        Assert.Equal(3, biz.bizGetCxSpcgDay(ds, strToday, strToday, "粮油", ""))
        Assert.Equal(2, biz.bizGetCxSpcgDay(ds, strToday, strToday, "", "大米"))
        Assert.Equal(0, biz.bizGetCxSpcgDay(ds, Today.AddDays(-3).ToShortDateString, Today.AddDays(-1).ToShortDateString, "", ""))

        Dim dsTj As New DataSet
        ' The summary has one row per goods in 粮油, so 2. Rice sums to 10 + 5 = 15 units and 10×40
        ' + 5×42 = 400 + 210 = 610.
        Assert.Equal(2, biz.bizGetCxSpcgDayTj(dsTj, strToday, strToday, "粮油", ""))
        Dim rowRice = dsTj.Tables("商品信息").Select("商品条码='69" & t & "11'")(0)
        Assert.Equal(15D, CDec(rowRice("采购数量")))
        Assert.Equal(610D, CDec(rowRice("采购金额")))
        Assert.Equal("大米", rowRice("商品名称"))
    End Sub

    ''' <summary>Saves one POS sale of the goods (quantity, price as in 商品信息).</summary>
    Friend Shared Sub Sell(biz As clsTBizSpxx, strSptm As String, strSl As String)
        ' Each call opens a new XSD slip, adds the barcode with the quantity, and saves it paid
        ' with exactly the slip total, dated today and with no printing. iSales receives an output
        ' the helper ignores.
        Dim dsSpxs As New libSpxx.dsSpxs
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSpxs, saleId)
        Dim rlt = biz.bizSpPosGetSpxx(New libSpxx.dsSpxx, dsSpxs, strSptm, strSl, saleId, 0, 0D, "0")
        Assert.Equal(1, rlt.iReturn)
        Dim iSales As Integer = 0
        Assert.Equal(1, biz.bizSpPosSaveSpxs(dsSpxs, rlt.dSpSum.ToString, "", Today, "不打印", "", iSales).iReturn)
    End Sub

    <Fact>
    Public Sub SalesStockAndDocumentQueries_ByDateCategoryAndKeyword()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g1 = BizTestSetup.AddGoods(biz, "69" & t & "31", "绿茶", "饮料", "4")
        BizTestSetup.AddGoods(biz, "69" & t & "32", "面条", "食品", "6")
        ' Twenty of the tea at 2 are bought under "JHD" plus the tag, the same id the header row
        ' below is stored under.
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(New libSpxx.dsSpcg, "JHD" & t, EnumKcbdType.EnumKcbdType_Spcg, g1.操作ID, "20", "2") > 0)
        Sell(biz, "69" & t & "31", "3")
        Sell(biz, "69" & t & "32", "1")
        Dim dsJhd As New libSpxx.dsJhd
        Dim rowJhd = dsJhd.进货单.New进货单Row
        rowJhd.操作ID = "JHD" & t
        rowJhd.供货商操作ID = "百货批发"
        rowJhd.进货日期 = Today.ToString("yyyy-MM-dd")
        rowJhd.应付金额 = 40
        rowJhd.实付金额 = 40
        rowJhd.原始单据号 = "NO" & t
        rowJhd.操作员 = BizTestSetup.VvId
        rowJhd.操作时间 = Now
        ' The header carries a supplier value and an original document number NO plus the tag,
        ' which the document query searches by.
        Assert.True(biz.sSpxxMod.sSpxx.InsertJhd(rowJhd) > 0)
        Dim strToday = Today.ToShortDateString
        Dim strPast = Today.AddDays(-10).ToShortDateString

        Dim ds As New DataSet
        ' Two sale lines today, one of them in 饮料, and none ten days back. The keyword summary
        ' gives one row with the 3 teas sold.
        Assert.Equal(2, biz.bizGetCxSpxsDay(ds, strToday, strToday, "", ""))
        Assert.Equal(1, biz.bizGetCxSpxsDay(ds, strToday, strToday, "饮料", ""))
        Assert.Equal(0, biz.bizGetCxSpxsDay(ds, strPast, strPast, "", ""))
        Assert.Equal(1, biz.bizGetCxSpxsDayTj(ds, strToday, strToday, "", "绿茶"))
        Assert.Equal(3.0, CDbl(ds.Tables("商品信息").Rows(0)("销售数量")))

        ' Stock movements for 饮料 today are the purchase and the sale, so 2. Their summary row is
        ' 20 - 3 = 17.
        Assert.Equal(2, biz.bizGetCxKcxxDay(ds, strToday, strToday, "饮料", ""))
        Assert.Equal(0, biz.bizGetCxKcxxDay(ds, strPast, strPast, "", ""))
        Assert.Equal(1, biz.bizGetCxKcxxDayTj(ds, strToday, strToday, "饮料", ""))
        Assert.Equal(17D, CDec(ds.Tables("库存信息").Rows(0)("库存数量")))

        ' The document query finds the header by its document number and shows the supplier value
        ' under 供货商.
        Assert.Equal(1, biz.bizGetCxJhdDay(ds, strToday, strToday, "NO" & t))
        Assert.Equal("百货批发", ds.Tables("进货单").Rows(0)("供货商"))
        Assert.Equal(0, biz.bizGetCxJhdDay(ds, strPast, strPast, ""))
    End Sub

    ''' <summary>A report form's binding source, set up in its designer's order.</summary>
    Private Shared Function ReportSource(tp As Type, strMember As String) As BindingSource
        ' DataMember is set before DataSource. The data source is the typed dataset's Type, so the
        ' source starts with that table's shape and no rows.
        Dim bs As New BindingSource
        bs.DataMember = strMember
        bs.DataSource = tp
        Return bs
    End Function

    <Fact>
    Public Sub SalesReports_DailySalesRankingProfitDayAndDetail()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        ' Beer sells at 5 and liquor at 100. Ten liquor are bought at 60, then sold: 4 beer, 1
        ' liquor, then 2 beer, one slip each.
        BizTestSetup.AddGoods(biz, "69" & t & "21", "啤酒", "饮料", "5")
        Dim g2 = BizTestSetup.AddGoods(biz, "69" & t & "22", "白酒", "饮料", "100")
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(New libSpxx.dsSpcg, "JHD" & t, EnumKcbdType.EnumKcbdType_Spcg, g2.操作ID, "10", "60") > 0)
        Sell(biz, "69" & t & "21", "4")
        Sell(biz, "69" & t & "22", "1")
        Sell(biz, "69" & t & "21", "2")
        Dim strToday = Today.ToShortDateString
        Dim strPast = Today.AddDays(-10).ToShortDateString

        Dim bs = ReportSource(GetType(libSpxx.dsSpxs), "POS销售单")
        ' Three slips today fill bs with 3 rows. The past window returns 0 and leaves bs empty, so
        ' each call replaces the rows.
        Assert.Equal(3, biz.bizGetTjXsxxDay(strToday, strToday, bs))
        Assert.Equal(3, bs.Count)
        Assert.Equal(0, biz.bizGetTjXsxxDay(strPast, strPast, bs))
        Assert.Equal(0, bs.Count)

        Dim bsTop = ReportSource(GetType(libSpxx.dsSpxs), "POS销售商品")
        ' The ranking has 2 goods. Liquor leads with 100, ahead of beer's (4 + 2)×5 = 30 over 6
        ' units.
        Assert.Equal(2, biz.bizGetTjXsxxTop(strToday, strToday, bsTop))
        Dim first = CType(bsTop(0), DataRowView)
        Assert.Equal("白酒", first("商品名称"))
        Assert.Equal(30D, CDec(CType(bsTop(1), DataRowView)("销售总金额")))
        Assert.Equal(6.0, CDbl(CType(bsTop(1), DataRowView)("销售数量")))

        Dim bsLr = ReportSource(GetType(libSpxx.dsKcxx), "库存信息")
        ' The profit rows are the liquor purchase plus the three sale lines, 4 in all.
        Assert.Equal(4, biz.bizGetTjXslrDay(strToday, strToday, bsLr))
        Assert.Equal(4, bsLr.Count)
        Assert.Equal("69" & t & "22", CType(bsLr(0), DataRowView)("商品条码")) ' the purchase, under the goods' barcode

        Dim rlr As New libSpxx.clsTSpxx.rltLrfx
        ' Over a range from a century back to tomorrow, sales total 4×5 + 100 + 2×5 = 130.
        Assert.Equal(1, biz.bizGetTjXslrDetail(rlr, Today.AddYears(-100).ToString, Today.AddDays(1).ToString))
        Assert.Equal(130D, CDec(rlr.dXsxxJeSum))
    End Sub

End Class
