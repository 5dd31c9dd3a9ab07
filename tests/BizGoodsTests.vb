Imports System.IO
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports PCLASS_B001.pub
Imports bizSpxx.pub
Imports Xunit

''' <summary>
''' A clsTBizSpxx on a fresh local database of the SQL Server stand-in, set up the way the program
''' does it: the connection saved as NConnectionString by the DB setup dialog, bizInitLocalCsbAndDb,
''' bizDbDataCreateDb, and the ids a login leaves (company 1, VV user 10001). The program's .config
''' is shared, so the classes that write it are in the collection "bizSpxx" (run one at a time).
''' </summary>
Public NotInheritable Class BizTestSetup
    ''' <summary>
    ''' Company id that NewBiz puts on the user, goods and settings objects; matches the CO_ID value
    ''' the tests insert directly into 商品信息.
    ''' </summary>
    Public Const CoId As String = "1"
    ''' <summary>
    ''' User id set as gVVUserID and gVvUserId by NewBiz; matches the VV_ID value the tests insert
    ''' directly.
    ''' </summary>
    Public Const VvId As String = "10001"
    ''' <summary>
    ''' Shared lock object, so concurrent NewBiz calls go through the config-writing section one at
    ''' a time.
    ''' </summary>
    Private Shared ReadOnly gate As New Object

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gives each call its own new database and passes its connection string back through the ByRef
    ''' strConn, so tests can query that database directly with Scalar and Exec.
    ''' </summary>
    Public Shared Function NewBiz(ByRef strConn As String) As clsTBizSpxx
        strConn = TestServers.ConnectionString(TestServers.NewDatabaseName("biz"))
        Dim biz As clsTBizSpxx
        ' Construction, the two config writes and bizInitLocalCsbAndDb stay together under the
        ' lock, so the connection string written just before init is still in place while init
        ' runs, even when calls overlap.
        SyncLock gate
            biz = New clsTBizSpxx(EnumDbType.Lx_Ssn)
            biz.sConfig.SetConfigValue("SqlServerAddr", "")
            ' The connection string is stored encrypted through the instance's own sEncry, the
            ' same form the setup dialog saves.
            biz.sConfig.SetConfigValue("NConnectionString", biz.sEncry.EncryptString(strConn))
            biz.bizInitLocalCsbAndDb()
        End SyncLock
        ' Schema creation runs outside the lock because it works on this instance's own database,
        ' not on the shared config.
        biz.bizDbDataCreateDb()
        ' The ids are copied onto each object that keeps its own copy; sCsb takes only the company
        ' id.
        biz.sUserMod.gVVUserID = VvId
        biz.sUserMod.gVvCoId = CoId
        biz.sSpxxMod.sSpxx.gVvCoId = CoId
        biz.sSpxxMod.sSpxx.gVvUserId = VvId
        biz.sSpxxMod.sCsb.gVvCoId = CoId
        Return biz
    End Function

    ''' <summary>One value of a local query.</summary>
    Public Shared Function Scalar(strConn As String, strSql As String, ParamArray paras() As Object) As Object
        ' Parameters come as name/value pairs, e.g. ("@id", x) gives one parameter @id = x. An odd
        ' number of arguments makes paras(i + 1) out of range and throws before the connection
        ' opens.
        Using cnn As New SqlConnection(strConn)
            Using cmd As New SqlCommand(strSql, cnn)
                For i As Integer = 0 To paras.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(CStr(paras(i)), paras(i + 1))
                Next
                cnn.Open()
                ' ExecuteScalar returns the first column of the first row, or Nothing when the
                ' query returns no rows.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Same pairing of name/value arguments as Scalar; returns the affected-row count from
    ''' ExecuteNonQuery.
    ''' </summary>
    Public Shared Function Exec(strConn As String, strSql As String, ParamArray paras() As Object) As Integer
        Using cnn As New SqlConnection(strConn)
            Using cmd As New SqlCommand(strSql, cnn)
                For i As Integer = 0 To paras.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(CStr(paras(i)), paras(i + 1))
                Next
                cnn.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>Adds goods through the goods entry form's save (bizSpxxAddSpxxToLocal); returns the new row.</summary>
    Public Shared Function AddGoods(biz As clsTBizSpxx, strSptm As String, strSpmc As String, strSplb As String, strPrice As String) As libSpxx.dsSpxx.商品信息Row
        Dim rowNew As libSpxx.dsSpxx.商品信息Row = Nothing
        ' A Nothing first argument means add rather than edit; the new row comes back through
        ' rowNew. The unit is fixed at "个".
        Dim rlt = biz.bizSpxxAddSpxxToLocal(Nothing, rowNew, strSptm, strSpmc, strSplb, "", "", "个", strPrice, "", "", False, "0")
        ' Fails the test with the call's own message when the save did not succeed.
        Assert.True(rlt.iReturn > 0, rlt.strReturn)
        Return rowNew
    End Function

    ''' <summary>A grid on a shown form bound to a table, so it has rows as on a screen.</summary>
    Public Shared Function ShowGrid(oSource As Object, strMember As String) As DataGridView
        ' The form is left open; the caller closes it through FindForm.
        Dim f As New Form
        Dim dgv As New DataGridView With {.Dock = DockStyle.Fill, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        f.Controls.Add(dgv)
        ' The form is shown before binding, so the grid has a handle and creates its rows when the
        ' data source is set.
        f.Show()
        dgv.DataSource = oSource
        dgv.DataMember = strMember
        ' Lets pending window messages run, so the binding has filled the grid before it is
        ' returned.
        Application.DoEvents()
        Return dgv
    End Function
End Class

''' <summary>
''' bizSpxx goods, POS, stock and purchase members, called as the screens call them, against
''' the SQL Server stand-in.
''' </summary>
<Collection("bizSpxx")>
Public Class BizGoodsTests

    ''' <summary>
    ''' Last nine digits of the clock ticks, zero-padded; e.g. ticks ending 000012345 give
    ''' "000012345". "69" &amp; tag &amp; "01" is then a 13-character barcode that differs from run
    ''' to run.
    ''' </summary>
    Private Shared Function Tag() As String
        Return (CLng(Now.Ticks Mod 1000000000L)).ToString("000000000")
    End Function

    <Fact>
    Public Sub CategoryTreeAndCheckList_ShowEachCategoryWithItsCount()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        ' Four goods: two in one category, one in another, one with an empty category.
        BizTestSetup.AddGoods(biz, "69" & t & "01", "苹果", "水果", "3.5")
        BizTestSetup.AddGoods(biz, "69" & t & "02", "香蕉", "水果", "2")
        BizTestSetup.AddGoods(biz, "69" & t & "03", "毛巾", "日用", "9")
        BizTestSetup.AddGoods(biz, "69" & t & "04", "无类", "", "1")

        Dim tv As New TreeView
        biz.bizSpxxGetLocalSplbSumToTreeView(tv)
        ' The root node shows the total over all four goods.
        Assert.Equal("所有类别(4)", tv.Nodes(0).Text)
        Dim texts = tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToList
        Assert.Contains("水果(2)", texts)
        Assert.Contains("日用(1)", texts)
        ' The goods with an empty category are counted under "其它".
        Assert.Contains("其它(1)", texts)

        Dim ckl As New CheckedListBox
        biz.bizSpxxGetLocalSplbSumToCheckListBox(ckl)
        ' Only the two named categories are checked in the check list.
        Assert.Contains("水果(2)", ckl.Items.Cast(Of String))
        Assert.Contains("日用(1)", ckl.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub FindGoods_ByTreeNodeAndByKeyword_AndUnknownKeywordOffersEntry()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        BizTestSetup.AddGoods(biz, "69" & t & "11", "可乐", "饮料", "3")
        BizTestSetup.AddGoods(biz, "69" & t & "12", "雪碧", "饮料", "3")
        BizTestSetup.AddGoods(biz, "69" & t & "13", "饼干", "食品", "5")

        Dim ds As New libSpxx.dsSpxx
        ' The same dataset is filled twice; after the second call it holds 3 rows, not 2 + 3.
        biz.bizSpxxGetSpxxFilterByTreeNode("饮料", ds)
        Assert.Equal(2, ds.商品信息.Count)
        ' The root-node text matches every category.
        biz.bizSpxxGetSpxxFilterByTreeNode("所有类别", ds)
        Assert.Equal(3, ds.商品信息.Count)

        Dim rlt = biz.bizSpxxGetSpxxFilterByKeyword("饼干", ds)
        Assert.False(rlt.bShowAddSpxx)
        Assert.Equal(1, ds.商品信息.Count)
        Assert.Equal("69" & t & "13", ds.商品信息(0).商品条码)

        ' A barcode that matches no goods leaves the table empty and sets the flag that offers
        ' goods entry.
        rlt = biz.bizSpxxGetSpxxFilterByKeyword("6900000000999", ds)
        Assert.True(rlt.bShowAddSpxx)
        Assert.Equal(0, ds.商品信息.Count)
    End Sub

    <Fact>
    Public Sub AddAndEditGoods_DuplicateBarcodeRefused_EditSavedAndLookupById()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim row = BizTestSetup.AddGoods(biz, "69" & t & "21", "牛奶", "饮料", "4.5")

        Dim rowDup As libSpxx.dsSpxx.商品信息Row = Nothing
        ' Same barcode as the saved goods: the call returns 0 and leaves the out row Nothing.
        Dim rltDup = biz.bizSpxxAddSpxxToLocal(Nothing, rowDup, "69" & t & "21", "牛奶2", "饮料", "", "", "盒", "5", "", "", False, "0")
        Assert.Equal(0, rltDup.iReturn)
        Assert.Null(rowDup)

        Dim rowNothing As libSpxx.dsSpxx.商品信息Row = Nothing
        ' Passing the existing row as the first argument makes the call an edit of that row.
        Dim rltEdit = biz.bizSpxxAddSpxxToLocal(row, rowNothing, "69" & t & "21", "纯牛奶", "饮料", "CNN", "250ml", "盒", "5.5", "", "乳业", True, "3")
        Assert.True(rltEdit.iReturn > 0, rltEdit.strReturn)
        ' Read back from the database, not from the dataset, to show the edit was written.
        Assert.Equal("纯牛奶", CStr(BizTestSetup.Scalar(conn, "select 商品名称 from 商品信息 where 操作ID=@id", "@id", row.操作ID)))

        Dim rlt = biz.bizSpxxGetSpxxBySpCzid(row.操作ID)
        Assert.Equal(1, rlt.iReturn)
        Assert.Equal("69" & t & "21", rlt.strSptm)
        Assert.Equal("纯牛奶", rlt.strSpmc)
        Assert.Equal("盒", rlt.strSpdw)
        Assert.Equal("乳业", rlt.strSccs)
        ' An id with no matching goods returns iReturn 0.
        Assert.Equal(0, biz.bizSpxxGetSpxxBySpCzid("311000000000000000").iReturn)
    End Sub

    <Fact>
    Public Sub DeleteSelectedGoods_RemovesThemFromDatabaseAndList()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        BizTestSetup.AddGoods(biz, "69" & t & "31", "铅笔", "文具", "1")
        BizTestSetup.AddGoods(biz, "69" & t & "32", "橡皮", "文具", "1")
        Dim ds As New libSpxx.dsSpxx
        biz.bizSpxxGetSpxxFilterByTreeNode("文具", ds)
        Dim dgv = BizTestSetup.ShowGrid(ds, "商品信息")
        Try
            dgv.ClearSelection()
            ' Row order in the grid is not fixed, so the row to select is found by its barcode.
            Dim iRow = If(CStr(dgv.Rows(0).Cells("商品条码").Value) = "69" & t & "31", 0, 1)
            dgv.Rows(iRow).Selected = True
            ' Deletes the grid's selected rows and returns how many were deleted; here only the
            ' one selected.
            Assert.Equal(1, biz.bizSpxxDeleteSpxxRows(dgv, ds))
            Assert.Equal(1, ds.商品信息.Count)
            ' The deleted goods are gone from the database while the unselected one stays.
            Assert.Equal(0, CInt(BizTestSetup.Scalar(conn, "select count(1) from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "31")))
            Assert.Equal(1, CInt(BizTestSetup.Scalar(conn, "select count(1) from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "32")))
        Finally
            ' Closes the form ShowGrid opened, even when an assertion fails.
            dgv.FindForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CsvTemplateThenImport_MapsColumnsAndAddsNewGoodsOnly()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim dir = Path.Combine(Path.GetTempPath(), "bizcsv" & t)
        Directory.CreateDirectory(dir)
        ' Writes a template CSV and returns its path; the header line lists the goods fields in
        ' that order.
        Dim mb = biz.bizSpxxExportSpxxMbForCsv(Path.Combine(dir, "mb.csv"))
        Assert.Equal("商品条码,商品名称,所属类别,规格型号,商品单位,商品颜色,预设进价,预设售价", File.ReadAllLines(mb)(0))

        ' Existing goods whose barcode is also in the CSV, to show that import adds only new
        ' barcodes.
        BizTestSetup.AddGoods(biz, "69" & t & "43", "已有", "食品", "1")
        Dim csv = Path.Combine(dir, "goods.csv")
        ' Headers differ from the template names. The second data row has a quoted name containing
        ' a comma, and the last row has no barcode. UTF-8 without a byte order mark.
        File.WriteAllText(csv, "条码,品名,类别,售价" & vbCrLf &
                               "69" & t & "41,酱油,调料,12.5" & vbCrLf &
                               "69" & t & "42,""醋,陈酿"",调料,8" & vbCrLf &
                               "69" & t & "43,已有,食品,1" & vbCrLf &
                               ",无条码,调料,1" & vbCrLf, New Text.UTF8Encoding(False))
        Dim dsField As New DataSet
        ' Returns 4 data rows; the header line is not counted.
        Assert.Equal(4, biz.bizSpxxImportSpxxFromCsv(csv, dsField))
        Dim c = Enumerable.Range(0, 8).Select(Function(i) New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}).ToArray
        ' Fills the eight combo boxes with the CSV's column names and preselects the ones it can
        ' match.
        biz.bizSpxxImportSpxxShowFields(dsField, c(0), c(1), c(2), c(3), c(4), c(5), c(6), c(7))
        Assert.Equal("条码", c(0).SelectedItem)
        Assert.Equal("类别", c(4).SelectedItem)
        Assert.Equal("品名", c(5).SelectedItem)
        Assert.Equal("售价", c(6).SelectedItem)
        ' No CSV column matched this combo box, so it is left on the empty item.
        Assert.Equal("", c(2).SelectedItem)

        Dim rtb As New RichTextBox
        Dim pb As New ToolStripProgressBar
        ' Of the four rows, two are added: the existing barcode and the row with no barcode are
        ' not.
        Assert.Equal(2, biz.bizSpxxImportSpxxIntoDb(dsField, pb, rtb, c(0), c(1), c(2), c(3), c(4), c(5), c(6), c(7)))
        ' The progress bar ends at the number of rows read, including the rows that were not
        ' added.
        Assert.Equal(4, pb.Value)
        Assert.Contains("成功2条", rtb.Text)
        ' The quoted field keeps its comma, so it was read as a single value.
        Assert.Equal("醋,陈酿", CStr(BizTestSetup.Scalar(conn, "select 商品名称 from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "42")))
        Assert.Equal(12.5D, CDec(BizTestSetup.Scalar(conn, "select 预设售价 from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "41")))
        Assert.Equal(1, CInt(BizTestSetup.Scalar(conn, "select count(1) from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "43")))
    End Sub

    ''' <summary>The remote goods library (libGSpxx schema) on a database of its own, with two goods.</summary>
    Private Shared Function NewRemoteLibrary(biz As clsTBizSpxx, t As String) As String
        Dim remote = TestServers.ConnectionString(TestServers.NewDatabaseName("gspxx"))
        ' Builds the remote schema from the repository's GSpxx.sql script.
        Dim script = File.ReadAllText(Path.Combine(TestServers.RepoRoot, "011_libGSpxx", "src", "GSpxx.sql"))
        ' Statements are split on every ';'. A semicolon inside a string literal or comment would
        ' also split there.
        For Each stmt In script.Split(";"c)
            ' Drops lines that start with "--" inside each statement and skips pieces that end up
            ' empty.
            Dim s = String.Join(vbLf, stmt.Split({vbLf}, StringSplitOptions.None).Where(Function(l) Not l.Trim.StartsWith("--"))).Trim
            If s <> "" Then BizTestSetup.Exec(remote, s)
        Next
        ' Three remote goods; two are in the category "零食", which the tree download below uses.
        BizTestSetup.Exec(remote, "insert into GSPXX (操作ID,商品条码,商品名称,所属类别,商品单位,操作员) values (@a,@b,@c,@d,'瓶','1')", "@a", "311" & t & "1", "@b", "69" & t & "51", "@c", "矿泉水", "@d", "饮料")
        BizTestSetup.Exec(remote, "insert into GSPXX (操作ID,商品条码,商品名称,所属类别,商品单位,操作员) values (@a,@b,@c,@d,'袋','1')", "@a", "311" & t & "2", "@b", "69" & t & "52", "@c", "薯片", "@d", "零食")
        BizTestSetup.Exec(remote, "insert into GSPXX (操作ID,商品条码,商品名称,所属类别,商品单位,操作员) values (@a,@b,@c,@d,'袋','1')", "@a", "311" & t & "3", "@b", "69" & t & "53", "@c", "虾条", "@d", "零食")
        ' Points the user object's connection at the remote database, so the remote calls of biz
        ' read from it.
        biz.sUserMod.sVVUser.ConnectionString = remote
        Return remote
    End Function

    <Fact>
    Public Sub DownloadFromRemoteLibrary_ByBarcodeAndByCheckedCategories()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim remote = NewRemoteLibrary(biz, t)

        ' Download by barcode returns 1 and writes the goods into the local 商品信息.
        Dim rlt = biz.bizSpxxGetRemoteSpxxToLocal("69" & t & "51")
        Assert.True(rlt.iReturn = 1, rlt.strReturn)
        Assert.Equal("矿泉水", CStr(BizTestSetup.Scalar(conn, "select 商品名称 from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "51")))
        ' A barcode missing from the remote library returns less than 1.
        Assert.True(biz.bizSpxxGetRemoteSpxxToLocal("69" & t & "59").iReturn < 1)

        Dim tv As New TreeView With {.CheckBoxes = True}
        ' The tree mirrors the category tree, with only "零食" checked under the root.
        tv.Nodes.Add("所有类别", "所有类别").Nodes.Add("零食", "零食").Checked = True
        Dim lbl As New ToolStripStatusLabel
        Dim pb As New ToolStripProgressBar
        Dim ckl As New CheckedListBox
        ' Returns 2, the number of goods downloaded from the checked category.
        Assert.Equal(2, biz.bizSpxxGetRemoteSpxxToLocalByTreeView(lbl, tv, pb, ckl))
        Assert.Equal(1, CInt(BizTestSetup.Scalar(conn, "select count(1) from 商品信息 where 商品条码=@tm", "@tm", "69" & t & "53")))
        ' The check list is refreshed with the local category counts after the download.
        Assert.Contains("零食(2)", ckl.Items.Cast(Of String))
        ' Goods 52 was fetched only through the tree download, so its remote 点击次数 of 1 comes from
        ' that path.
        Assert.Equal(1, CInt(BizTestSetup.Scalar(remote, "select 点击次数 from GSPXX where 商品条码=@tm", "@tm", "69" & t & "52")))
    End Sub

    <Fact>
    Public Sub PosScan_OneMatchAddsLine_SeveralAskChoice_UnknownAsksEntry_WeighedAndAnyPrice()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        BizTestSetup.AddGoods(biz, "69" & t & "61", "面包", "食品", "6.5")
        Dim dsSpxx As New libSpxx.dsSpxx
        Dim dsSpxs As New libSpxx.dsSpxs
        ' A new sale id and sale header; the scans below attach their lines to this id.
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSpxs, saleId)
        Assert.Equal(saleId, dsSpxs.POS销售单(0).操作ID)

        ' Quantity "2" at price 6.5 gives sum 13. iSpSl counts lines, not units, so it is 1.
        Dim rlt = biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "61", "2", saleId, 0, 0D, "0")
        Assert.Equal(1, rlt.iReturn)
        Assert.Equal(0, rlt.iCurrentRowIndex)
        Assert.Equal(13D, rlt.dSpSum)
        Assert.Equal(1, rlt.iSpSl)
        Assert.Equal(saleId, dsSpxs.POS销售商品(0).销售操作ID)

        ' A second goods row with the same barcode, inserted directly, so that the scan matches
        ' two goods.
        BizTestSetup.Exec(conn, "insert into 商品信息 (操作ID,商品条码,商品名称,预设售价,CO_ID,VV_ID) values (@a,@b,'面包B',7,1,10001)", "@a", "311" & t & "9", "@b", "69" & t & "61")
        ' With more than one match, no line is added; the caller is asked to choose, and dsSpxx
        ' holds the candidates.
        rlt = biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "61", "1", saleId, 1, 13D, "13")
        Assert.True(rlt.bShowSpxxSelect)
        Assert.Equal(2, dsSpxx.商品信息.Count)
        ' Adds the chosen candidate, continuing from line count 1 and sum 13; the totals come back
        ' in rlt.
        biz.bizSpPosAddNewLocalSpxxRow(dsSpxx.商品信息(1), dsSpxs, "1", saleId, 1, 13D, "13", rlt)
        Assert.Equal(1, rlt.iReturn)
        Assert.Equal(2, rlt.iSpSl)
        Assert.Equal(13D + dsSpxx.商品信息(1).预设售价, rlt.dSpSum)

        ' An unknown barcode adds no line (iReturn 0) and asks for a price, so the next line index
        ' stays 2.
        rlt = biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "69", "1", saleId, 2, 0D, "0")
        Assert.True(rlt.bShowSpxxPrice)
        Assert.Equal(0, rlt.iReturn)

        ' A goods in category "零称类" with price 0, whose 7-digit code begins the 13-digit scan
        ' below.
        BizTestSetup.AddGoods(biz, "2700123", "散装糖", "零称类", "0")
        rlt = biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "2700123001250", "1", saleId, 2, 0D, "0")
        Assert.Equal(1, rlt.iReturn)
        ' The line total comes from the scanned code, not from the goods' price of 0.
        Assert.Equal(12.5D, CDec(dsSpxs.POS销售商品(2).销售总金额))

        ' Adds a line with just a price and no goods lookup, under the fixed name "非指定商品".
        rlt = biz.bizSpPosGetSpxxAnyPrice(dsSpxx, dsSpxs, "8.8", saleId, 3, 0D, "0")
        Assert.Equal(1, rlt.iReturn)
        Assert.Equal("非指定商品", dsSpxs.POS销售商品(3).商品名称)
        Assert.Equal(8.8D, CDec(dsSpxs.POS销售商品(3).销售总金额))
        ' Four lines: the first scan, the chosen duplicate, the weighed goods and the price-only
        ' line.
        Assert.Equal(4, dsSpxs.POS销售商品.Count)
    End Sub

    <Fact>
    Public Sub PosPayAndSave_WritesSaleLinesStockAndMemberPoints()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g = BizTestSetup.AddGoods(biz, "69" & t & "71", "洗衣粉", "日用", "10")
        ' A member row with zero points, so the points after saving come only from this sale.
        BizTestSetup.Exec(conn, "insert into HYXX (CZID,ID,NAME,SCORE,USEDSCORE,USEDCOUNT) values (@c,@id,'王五',0,0,0)", "@c", "HY" & t, "@id", "VIP" & t)
        Dim dsSpxx As New libSpxx.dsSpxx
        Dim dsSpxs As New libSpxx.dsSpxs
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSpxs, saleId)
        Dim rlt = biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "71", "3", saleId, 0, 0D, "0")
        Assert.Equal(30D, rlt.dSpSum)

        Dim iSales As Integer = 0
        ' Paid "30" for a 30 sale. The print option "打印销售单" sets bPrintBig, and iSales is
        ' incremented by the save.
        Dim rltSave = biz.bizSpPosSaveSpxs(dsSpxs, "30", "备注", Today, "打印销售单", "VIP" & t, iSales)
        Assert.Equal(1, rltSave.iReturn)
        Assert.True(rltSave.bPrintBig)
        Assert.Equal(1, iSales)
        Assert.Equal(30D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from POS销售单 where 操作ID=@id", "@id", saleId)))
        Assert.Equal(3D, CDec(BizTestSetup.Scalar(conn, "select sum(销售数量) from POS销售商品 where 销售操作ID=@id", "@id", saleId)))
        ' No stock was entered before, so selling 3 leaves the stock at -3.
        Assert.Equal(-3, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(g.操作ID))
        ' Points after the sale equal the sale amount, 30.
        Assert.Equal(30D, CDec(BizTestSetup.Scalar(conn, "select SCORE from HYXX where ID=@id", "@id", "VIP" & t)))

        ' A save with an empty dataset and the option "不打印" leaves bPrintBig false and does not
        ' change iSales.
        Dim rltNoPrint = biz.bizSpPosSaveSpxs(New libSpxx.dsSpxs, "0", "", Today, "不打印", "", iSales)
        Assert.False(rltNoPrint.bPrintBig)
        Assert.Equal(1, iSales)
    End Sub

    <Fact>
    Public Sub PosHoldThenResume_BringsBackLinesAndTotal()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        BizTestSetup.AddGoods(biz, "69" & t & "81", "牙膏", "日用", "7.5")
        Dim dsSpxx As New libSpxx.dsSpxx
        Dim dsSpxs As New libSpxx.dsSpxs
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSpxs, saleId)
        biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "81", "2", saleId, 0, 0D, "0")
        ' Holds the sale under its id with total "15" (2 × 7.5) and a note.
        biz.bizSpPosSetGdsp(dsSpxs, saleId, "15", "等一下")

        Dim dsBack As New libSpxx.dsSpxs
        ' Count and sum start at -1, so the assertions show that the resume call sets them.
        Dim iCount As Integer = -1
        Dim dSum As Decimal = -1
        ' Resuming into a fresh dataset returns 1 with the held lines, header note, line count and
        ' total.
        Assert.Equal(1, biz.bizSpPosGetGdsp(dsBack, saleId, iCount, dSum))
        Assert.Equal(1, iCount)
        Assert.Equal(15D, dSum)
        Assert.Equal("牙膏", dsBack.POS销售商品(0).商品名称)
        Assert.Equal("等一下", dsBack.POS销售单(0).备注)
        ' A second resume of the same id returns 0, so the hold is not there any more after the
        ' first resume.
        Assert.Equal(0, biz.bizSpPosGetGdsp(New libSpxx.dsSpxs, saleId, iCount, dSum))
    End Sub

    ''' <summary>
    ''' The LED stand-in (stubs/api_com) as libapi_com.so next to libSpxx (as loaded), where Mono finds the
    ''' "api_com.dll" of clsTLED; built with gcc when it is not there yet. Its log goes to API_COM_LOG.
    ''' </summary>
    Private Shared Function LedLog() As String
        ' The library goes next to the loaded libSpxx assembly, the place the native load looks
        ' in.
        Dim dir = Path.GetDirectoryName(GetType(libSpxx.clsTLED).Assembly.Location)
        Dim so = Path.Combine(dir, "libapi_com.so")
        If Not File.Exists(so) Then
            Dim src = Path.Combine(TestServers.RepoRoot, "stubs", "api_com", "api_com.c")
            ' The build runs only when the file is missing, and the test waits for it. If gcc
            ' cannot be started, Process.Start throws.
            Using p = Process.Start(New ProcessStartInfo("gcc", "-shared -fPIC -o """ & so & """ """ & src & """") With {.UseShellExecute = False})
                p.WaitForExit()
            End Using
        End If
        ' Fails with the expected path as the message when the build produced nothing.
        Assert.True(File.Exists(so), so)
        ' A new log file name per call, so each test reads only its own output.
        Dim log = Path.Combine(Path.GetTempPath(), "api_com_" & Tag() & ".log")
        Environment.SetEnvironmentVariable("API_COM_LOG", log)
        Return log
    End Function

    <Fact>
    Public Sub PosLedInit_FromSettings_OpensCom1AndShowsEachPrice()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim log = LedLog()
        ' Both settings are stored with the optHandId range before bizSpPosInitLedShow, which
        ' reads them.
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("cbkShowLED.Checked", "True", libSpxx.clsTCsb.EffectRange.optHandId)
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("cbxScreen.Text", "COM1", libSpxx.clsTCsb.EffectRange.optHandId)
        biz.bizSpPosInitLedShow()
        Assert.True(biz.sSpxxMod.sLedShow.bEnable)
        ' Init opened COM1 at 2400, as written to the log by the native library.
        Assert.Contains("INIT COM1 2400", File.ReadAllText(log))

        Dim t = Tag()
        BizTestSetup.AddGoods(biz, "69" & t & "99", "口香糖", "食品", "6.5")
        Dim dsSpxs As New libSpxx.dsSpxs
        ' The sale id is built from the tag and not created with bizSpPosAddNewXsxx; the scan
        ' still sends the price 6.50 to the display.
        biz.bizSpPosGetSpxx(New libSpxx.dsSpxx, dsSpxs, "69" & t & "99", "1", "XSD" & t, 0, 0D, "0")
        Assert.Contains("QA6.50", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub LossAndOverage_ChangeStockByTheQuantity()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g = BizTestSetup.AddGoods(biz, "69" & t & "91", "杯子", "日用", "5")
        Dim dsKcxx As New libSpxx.dsKcxx
        ' An overage of 5, then a loss of 2: stock 5 - 2 = 3.
        Assert.True(biz.bizSpbsSaveSpbsBySpCzidAndBsCount(dsKcxx, EnumKcbdType.kcbd_by, g.操作ID, "5").iReturn > 0)
        Assert.True(biz.bizSpbsSaveSpbsBySpCzidAndBsCount(dsKcxx, EnumKcbdType.报损, g.操作ID, "2").iReturn > 0)
        Assert.Equal(3, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(g.操作ID))
        ' The loss is stored as a negative change, -2, on the row with 变动原因 = 3.
        Assert.Equal(-2D, CDec(BizTestSetup.Scalar(conn, "select 变动数量 from 库存信息 where 商品操作ID=@id and 变动原因=3", "@id", g.操作ID)))
        ' The goods lookup reports the same current stock as text.
        Assert.Equal("3", biz.bizSpxxGetSpxxBySpCzid(g.操作ID).strKcsl)
        ' A quantity that is not a number returns a negative result and does not change the stock.
        Dim rltBad = biz.bizSpbsSaveSpbsBySpCzidAndBsCount(dsKcxx, EnumKcbdType.报损, g.操作ID, "x")
        Assert.True(rltBad.iReturn < 0)
        Assert.Equal(3, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(g.操作ID))
    End Sub

    <Fact>
    Public Sub PurchaseLineWithPrice_AddsLineToDocumentAndStock_ReturnTakesItOff()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g = BizTestSetup.AddGoods(biz, "69" & t & "95", "饮水机", "电器", "200")
        Dim dsCg As New libSpxx.dsSpcg
        ' New purchase document id; every line below is saved under it.
        Dim jhd = biz.sSpxxMod.sSpxx.GetCzID("JHD")
        ' 10 units at 150: one line in the dataset and in 商品采购, and stock rises by 10.
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcg, g.操作ID, "10", "150") > 0)
        Assert.Equal(1, dsCg.商品采购.Count)
        Assert.Equal(jhd, CStr(BizTestSetup.Scalar(conn, "select 进货单操作ID from 商品采购 where 商品操作ID=@id", "@id", g.操作ID)))
        Assert.Equal(150D, CDec(BizTestSetup.Scalar(conn, "select 参考进价 from 商品采购 where 商品操作ID=@id", "@id", g.操作ID)))
        Assert.Equal(10, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(g.操作ID))
        ' Only the integer part is compared, since the stored price may come back with decimals.
        Assert.Equal("150", biz.bizSpxxGetSpxxBySpCzid(g.操作ID).strScjj.Split("."c)(0))

        ' A return of 4 on the same document: stock 10 - 4 = 6, and the second dataset line has
        ' quantity -4.
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(dsCg, jhd, EnumKcbdType.EnumKcbdType_Spcgth, g.操作ID, "4", "150") > 0)
        Assert.Equal(6, biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(g.操作ID))
        Assert.Equal(-4, CInt(dsCg.商品采购(1).数量))
    End Sub

End Class
