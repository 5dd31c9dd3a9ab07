Imports System.IO
Imports System.Windows.Forms
Imports PCLASS_B001.pub
Imports bizSpxx.pub
Imports Xunit

''' <summary>
''' wclSpxx purchase, return, stock, stocktake and query screens: one test per job, each
''' opening the screen as its menu does (sBiz set, shown) on a fresh local database of the SQL
''' Server stand-in, pressing its buttons (and those of the dialogs it opens) and checking the rows.
''' </summary>
<Collection("bizSpxx")>
Public Class WclSpxxScreenTests

    ''' <summary>
    ''' Builds a nine-digit tag from the last nine digits of the clock ticks, padded with zeros. For
    ''' example, ticks ending in 000123456 give "000123456", so "69" &amp; tag &amp; "21" is a
    ''' 13-character barcode that is unlikely to match goods added by an earlier test.
    ''' </summary>
    Private Shared Function Tag() As String
        Return (CLng(Now.Ticks Mod 1000000000L)).ToString("000000000")
    End Function

    ''' <summary>
    ''' Shows the form modelessly. DoEvents then lets its Load and Shown handlers fill the grids
    ''' before the test reads or presses anything.
    ''' </summary>
    Private Shared Function Show(Of T As Form)(f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Searches the whole control tree, so controls inside panels or tabs are found as well. If no
    ''' control has the name, indexing the empty result throws, and a wrong type fails the cast.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(f As Form, strName As String) As T
        Return CType(f.Controls.Find(strName, True)(0), T)
    End Function

    Private Shared Sub SetText(f As Form, strName As String, strText As String)
        Ctl(Of Control)(f, strName).Text = strText
    End Sub

    ''' <summary>
    ''' DoEvents after the click lets any grid refreshes or messages posted by the handler finish
    ''' before the next step.
    ''' </summary>
    Private Shared Sub Press(f As Form, strName As String)
        Ctl(Of Button)(f, strName).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs act on the next modal dialog of that type name once it is shown (MessageBoxForm for MsgBox).</summary>
    Private Shared Sub OnDialog(strType As String, act As Action(Of Form))
        ' A modal dialog blocks the code that opened it, so the test cannot act on it afterwards.
        ' This helper must therefore be armed before the press that opens the dialog. The timer
        ' keeps ticking inside the modal message loop and checks every 50 ms, up to 200 ticks
        ' (about 10 s). If no matching visible form appears in that time, the timer stops and act
        ' never runs.
        Dim iTicks As Integer = 0
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub(s, e)
                                 iTicks += 1
                                 Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = strType AndAlso x.Visible)
                                 If f Is Nothing AndAlso iTicks < 200 Then Return
                                 tmr.Stop()
                                 tmr.Dispose()
                                 If f IsNot Nothing Then act(f)
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Only works for grids bound to DataRowViews. Setting CurrentCell to the row's first visible
    ''' cell makes that row the current one, which the screen's buttons then act on. Throws a test
    ''' failure naming the grid when no row's column text matches.
    ''' </summary>
    Private Shared Sub SelectRow(dg As DataGridView, strCol As String, strValue As String)
        For Each r As DataGridViewRow In dg.Rows
            If CType(r.DataBoundItem, DataRowView).Row(strCol).ToString = strValue Then
                dg.CurrentCell = r.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                Return
            End If
        Next
        Throw New Xunit.Sdk.XunitException(strValue & " is not in " & dg.Name)
    End Sub

    ''' <summary>
    ''' Reads the live stock count for the goods through the business layer, using the goods' 操作ID.
    ''' </summary>
    Private Shared Function Kcsl(biz As clsTBizSpxx, row As libSpxx.dsSpxx.商品信息Row) As Integer
        Return biz.sSpxxMod.sSpxx.GetCurKcslBySpczid(row.操作ID)
    End Function

    ''' <summary>
    ''' Seeds stock without the UI by saving one purchase line of strSl units for the goods. The
    ''' test fails at once if the save returns 0 or less.
    ''' </summary>
    Private Shared Sub Purchase(biz As clsTBizSpxx, row As libSpxx.dsSpxx.商品信息Row, strSl As String)
        Assert.True(biz.bizCgjhSaveCgxxBySpCzidAndPrice(New libSpxx.dsSpcg, "JHD0", EnumKcbdType.EnumKcbdType_Spcg, row.操作ID, strSl, "2") > 0)
    End Sub

    Private Shared Function GridRows(f As Form, strName As String) As Integer
        Return Ctl(Of DataGridView)(f, strName).Rows.Count
    End Function

    ''' <summary>
    ''' Both pickers are set so the query screens filter on exactly this range when submit is
    ''' pressed next.
    ''' </summary>
    Private Shared Sub SetRange(f As Form, dStart As Date, dEnd As Date)
        Ctl(Of DateTimePicker)(f, "dtpStart").Value = dStart
        Ctl(Of DateTimePicker)(f, "dtpEnd").Value = dEnd
    End Sub

    ''' <summary>
    ''' Two goods go through the purchase dialog. The payable is 10 × 2.5 + 4 × 3 = 25 + 12 = 37,
    ''' and each goods' stock equals its own quantity.
    ''' </summary>
    <Fact>
    Public Sub PurchaseOfTwoGoods_SavesTheDocumentAndRaisesStock()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim a = BizTestSetup.AddGoods(biz, "69" & t & "21", "可乐", "饮料", "3")
        Dim b = BizTestSetup.AddGoods(biz, "69" & t & "22", "饼干", "食品", "5")
        Dim f = Show(New wclSpxx.frmSP_JHXX_V2 With {.sBiz = biz})
        ' Each tuple holds the goods, the quantity and the purchase price typed into the dialog.
        For Each x In {Tuple.Create(a, "10", "2.5"), Tuple.Create(b, "4", "3")}
            SelectRow(Ctl(Of DataGridView)(f, "dgSpxx"), "商品条码", x.Item1.商品条码)
            OnDialog("frmSetup_spcg", Sub(d)
                                          SetText(d, "txtCkjj", x.Item3)
                                          SetText(d, "txtSl", x.Item2)
                                          Press(d, "btnSave")
                                      End Sub)
            ' The dialog handler was armed just above, because btnAdd opens frmSetup_spcg modally
            ' and only returns after its btnSave closes it.
            Press(f, "btnAdd")
        Next
        SetText(f, "txtGhs", "东方批发")
        SetText(f, "txtYsdjh", "NO-" & t)
        ' The document id is read before saving so the direct queries below can find this
        ' document's header and lines.
        Dim strJhd = Ctl(Of TextBox)(f, "txtJhdCzid").Text
        Press(f, "btnSave")
        f.Close()

        Assert.Equal(10, Kcsl(biz, a))
        Assert.Equal(4, Kcsl(biz, b))
        Assert.Equal(37D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from 进货单 where 操作ID=@id", "@id", strJhd)))
        Assert.Equal(2, CInt(BizTestSetup.Scalar(conn, "select count(*) from 商品采购 where 进货单操作ID=@id", "@id", strJhd)))
    End Sub

    ''' <summary>
    ''' After stock is seeded with 10, the return screen takes back 4 at price 2. Stock drops to 10
    ''' − 4 = 6, the line quantity is stored as −4, and the payable is −(4 × 2) = −8.
    ''' </summary>
    <Fact>
    Public Sub ReturnToSupplier_StoresNegativeLinesAndLowersStock()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "31", "可乐", "饮料", "3")
        Purchase(biz, a, "10")
        Dim f = Show(New wclSpxx.frmSP_JHXX_TH_V2 With {.sBiz = biz})
        SelectRow(Ctl(Of DataGridView)(f, "dgSpxx"), "商品条码", a.商品条码)
        OnDialog("frmSetup_spcg", Sub(d)
                                      SetText(d, "txtCkjj", "2")
                                      SetText(d, "txtSl", "4")
                                      Press(d, "btnSave")
                                  End Sub)
        Press(f, "btnAdd")
        Dim strJhd = Ctl(Of TextBox)(f, "txtJhdCzid").Text
        Press(f, "btnSave")
        f.Close()

        Assert.Equal(6, Kcsl(biz, a))
        Assert.Equal(-4, CInt(BizTestSetup.Scalar(conn, "select 数量 from 商品采购 where 进货单操作ID=@id", "@id", strJhd)))
        Assert.Equal(-8D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from 进货单 where 操作ID=@id", "@id", strJhd)))
    End Sub

    ''' <summary>
    ''' Five units are bought, then two are returned at the goods' preset price of 3. The amount
    ''' shows as 6.00, stock rises to 5 + 2 = 7, and the sale is stored with negative payable and
    ''' quantity.
    ''' </summary>
    <Fact>
    Public Sub CustomerReturn_SavesANegativeSaleAndPutsGoodsBack()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "41", "可乐", "饮料", "3")
        Purchase(biz, a, "5")
        Dim f = Show(New wclSpxx.frmSP_POS_TH With {.sBiz = biz})
        SetText(f, "txtSptm", a.商品条码)
        SetText(f, "txtSl", "2")
        Press(f, "btnAdd")
        ' Checked before saving, because the amount box is filled when the line is added.
        Assert.Equal("6.00", Ctl(Of TextBox)(f, "txtJe").Text)
        Press(f, "btnSave")
        f.Close()

        Assert.Equal(7, Kcsl(biz, a))
        Assert.Equal(-6D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from POS销售单")))
        Assert.Equal(-2.0, CDbl(BizTestSetup.Scalar(conn, "select 销售数量 from POS销售商品 where 商品操作ID=@id", "@id", a.操作ID)))
    End Sub

    ''' <summary>
    ''' The loss dialog (btnBs) takes 3 from 10, giving 7. The overage dialog (btnBy) then adds 5,
    ''' giving 12. Each change leaves its own 库存信息 row, with the sign matching the direction.
    ''' </summary>
    <Fact>
    Public Sub LossAndOverage_ThroughTheirDialogs_ChangeStock()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "51", "可乐", "饮料", "3")
        Purchase(biz, a, "10")
        Dim f = Show(New wclSpxx.frmSP_KCSY With {.sBiz = biz})
        SelectRow(Ctl(Of DataGridView)(f, "dgSpxx"), "商品条码", a.商品条码)
        OnDialog("frmSetup_spbs", Sub(d)
                                      SetText(d, "txtSl", "3")
                                      Press(d, "btnSave")
                                  End Sub)
        Press(f, "btnBs")
        ' Checked between the two dialogs, so a fault in either one shows up separately.
        Assert.Equal(7, Kcsl(biz, a))
        OnDialog("frmSetup_spby", Sub(d)
                                      SetText(d, "txtSl", "5")
                                      Press(d, "btnSave")
                                  End Sub)
        Press(f, "btnBy")
        f.Close()

        Assert.Equal(12, Kcsl(biz, a))
        Assert.Equal(-3, CInt(BizTestSetup.Scalar(conn, "select 变动数量 from 库存信息 where 变动原因=3")))
        Assert.Equal(5, CInt(BizTestSetup.Scalar(conn, "select 变动数量 from 库存信息 where 变动原因=4")))
    End Sub

    ''' <summary>
    ''' Counted quantities of 8 and 6 are entered against stock of 10 and 4. Refresh lists both
    ''' differences, and posting after the confirmation sets stock to the counted values and empties
    ''' PDXX.
    ''' </summary>
    <Fact>
    Public Sub Stocktake_PostsTheDifferencesAfterConfirmation()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim a = BizTestSetup.AddGoods(biz, "69" & t & "61", "可乐", "饮料", "3")
        Dim b = BizTestSetup.AddGoods(biz, "69" & t & "62", "饼干", "食品", "5")
        Purchase(biz, a, "10")
        Purchase(biz, b, "4")
        Dim f = Show(New wclSpxx.frmSP_PDXX With {.sBiz = biz})
        For Each x In {Tuple.Create(a, "8"), Tuple.Create(b, "6")}
            SetText(f, "txtSptm", x.Item1.商品条码)
            SetText(f, "txtPdsl", x.Item2)
            Press(f, "btnAdd")
        Next
        Press(f, "btnRefresh")
        Assert.Equal(2, GridRows(f, "dgDiff"))
        ' Setting DialogResult on a modal form closes it. The confirmation therefore returns Yes,
        ' and btnPost goes on to post.
        OnDialog("MessageBoxForm", Sub(d) d.DialogResult = DialogResult.Yes)
        Press(f, "btnPost")
        f.Close()

        Assert.Equal(8, Kcsl(biz, a))
        Assert.Equal(6, Kcsl(biz, b))
        Assert.Equal(0, CInt(BizTestSetup.Scalar(conn, "select count(*) from PDXX")))
    End Sub

    ''' <summary>
    ''' The handheld file mixes a comma-separated record, a line that is not a record and a
    ''' tab-separated record with an extra field. Only the two records reach the file grid.
    ''' Downloading stores both in PDXX under the current operator.
    ''' </summary>
    <Fact>
    Public Sub MobileStocktake_LoadsTheHandheldFileIntoPdxx()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim strFile = Path.Combine(Path.GetTempPath(), "pd_" & t & ".txt")
        File.WriteAllLines(strFile, {"69" & t & "71,7", "不是记录", "69" & t & "72" & vbTab & "3" & vbTab & "2026-01-02 10:00:00"})
        Dim f = Show(New wclSpxx.frmSP_MOBILE With {.sBiz = biz})
        SetText(f, "txtFile", strFile)
        Press(f, "btnLoad")
        ' Two rows out of three lines shows that the middle line is skipped rather than loaded or
        ' failing the load.
        Assert.Equal(2, GridRows(f, "dgFile"))
        Press(f, "btnDown")
        Assert.Equal(2, GridRows(f, "dgLocal"))
        f.Close()
        File.Delete(strFile)

        Assert.Equal(7, CInt(BizTestSetup.Scalar(conn, "select PDSL from PDXX where SPTM=@tm", "@tm", "69" & t & "71")))
        Assert.Equal(3, CInt(BizTestSetup.Scalar(conn, "select PDSL from PDXX where SPTM=@tm", "@tm", "69" & t & "72")))
        ' Every downloaded row carries the operator id, so the largest CZY must equal it.
        Assert.Equal(CInt(BizTestSetup.VvId), CInt(BizTestSetup.Scalar(conn, "select max(CZY) from PDXX")))
    End Sub

    ''' <summary>
    ''' Every goods gets a lower limit of 10. The first ends with 2 in stock, and the second with 6
    ''' + 6 = 12, so only the first is listed.
    ''' </summary>
    <Fact>
    Public Sub StockWarning_ListsOnlyGoodsBelowTheirLimit()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim a = BizTestSetup.AddGoods(biz, "69" & t & "81", "可乐", "饮料", "3")
        Dim b = BizTestSetup.AddGoods(biz, "69" & t & "82", "饼干", "食品", "5")
        ' Runs after AddGoods so the update reaches both new goods rows.
        BizTestSetup.Exec(conn, "update 商品信息 set 库存下限=10")
        Purchase(biz, a, "2")
        Purchase(biz, b, "6") : Purchase(biz, b, "6")
        Dim f = Show(New wclSpxx.frmYJ_KCSL With {.sBiz = biz})
        Dim dg = Ctl(Of DataGridView)(f, "dgKcyj")
        Assert.Equal(1, dg.Rows.Count)
        Assert.Equal(a.商品条码, CType(dg.Rows(0).DataBoundItem, DataRowView).Row("商品条码").ToString)
        f.Close()
    End Sub

    ''' <summary>
    ''' A sale is built and saved through the business layer, then queried. The default range finds
    ''' its header and line, and a month long before the data finds neither.
    ''' </summary>
    <Fact>
    Public Sub SalesQuery_ListsTheRangeAndAnEmptyRangeGivesEmptyLists()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "91", "可乐", "饮料", "3")
        Dim ds As New libSpxx.dsSpxs
        ' The sale id is requested first, because both the new sale and the line added to it are
        ' keyed by it.
        Dim strCzid = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(ds, strCzid)
        Assert.Equal(1, biz.bizSpPosGetSpxx(New libSpxx.dsSpxx, ds, a.商品条码, "2", strCzid, 0, 0, "0").iReturn)
        Assert.Equal(1, biz.bizSpPosSaveSpxs(ds, "6", "", Now, "", "", 0).iReturn)
        Dim f = Show(New wclSpxx.frmCX_SPXS With {.sBiz = biz})
        Press(f, "btnSubmit")
        Assert.Equal(1, GridRows(f, "dgDetail"))
        Assert.Equal(1, GridRows(f, "dgMain"))
        SetRange(f, New Date(2001, 1, 1), New Date(2001, 1, 31))
        Press(f, "btnSubmit")
        Assert.Equal(0, GridRows(f, "dgDetail"))
        Assert.Equal(0, GridRows(f, "dgMain"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Nine units bought show as one movement row, and the summary grid reports a stock count of 9.
    ''' The early range lists nothing.
    ''' </summary>
    <Fact>
    Public Sub StockQuery_ListsTheMovementsAndAnEmptyRangeGivesEmptyLists()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "92", "可乐", "饮料", "3")
        Purchase(biz, a, "9")
        Dim f = Show(New wclSpxx.frmCX_KCXX With {.sBiz = biz})
        Press(f, "btnSubmit")
        Assert.Equal(1, GridRows(f, "dgDetail"))
        Assert.Equal(9, CInt(CType(Ctl(Of DataGridView)(f, "dgMain").Rows(0).DataBoundItem, DataRowView).Row("库存数量")))
        SetRange(f, New Date(2001, 1, 1), New Date(2001, 1, 31))
        Press(f, "btnSubmit")
        Assert.Equal(0, GridRows(f, "dgDetail"))
        Assert.Equal(0, GridRows(f, "dgMain"))
        f.Close()
    End Sub

    ''' <summary>
    ''' One purchase yields one document row and one line row in the default range, and none in the
    ''' early range.
    ''' </summary>
    <Fact>
    Public Sub PurchaseQuery_ListsTheRangeAndAnEmptyRangeGivesEmptyLists()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "94", "大米", "粮油", "3")
        Purchase(biz, a, "5")
        Dim f = Show(New wclSpxx.frmCX_JHXX With {.sBiz = biz})
        Press(f, "btnSubmit")
        Assert.Equal(1, GridRows(f, "dgDetail"))
        Assert.Equal(1, GridRows(f, "dgMain"))
        SetRange(f, New Date(2001, 1, 1), New Date(2001, 1, 31))
        Press(f, "btnSubmit")
        Assert.Equal(0, GridRows(f, "dgDetail"))
        Assert.Equal(0, GridRows(f, "dgMain"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Two purchase documents are inserted directly and differ only in their original document
    ''' numbers. The keyword narrows the list from two to one.
    ''' </summary>
    <Fact>
    Public Sub PurchaseDocumentQuery_FindsByKeywordAndAnEmptyRangeGivesEmptyLists()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        For Each strNo In {"A" & t, "B" & t}
            Dim row = New libSpxx.dsJhd().进货单.New进货单Row
            row.操作ID = biz.sSpxxMod.sSpxx.GetCzID("JHD")
            row.供货商操作ID = "东方批发"
            row.进货日期 = Today.ToString("yyyy-MM-dd")
            row.应付金额 = 10
            row.实付金额 = 10
            row.原始单据号 = strNo
            row.操作员 = BizTestSetup.VvId
            row.操作时间 = Now
            row.删除标志 = 0
            Assert.Equal(1, biz.sSpxxMod.sSpxx.InsertJhd(row))
        Next
        Dim f = Show(New wclSpxx.frmCX_JHD With {.sBiz = biz})
        Press(f, "btnSubmit")
        Assert.Equal(2, GridRows(f, "dgDetail"))
        SetText(f, "txtSearch", "B" & t)
        Press(f, "btnSubmit")
        Assert.Equal(1, GridRows(f, "dgDetail"))
        ' The search text is cleared first, so the empty result below comes from the date range
        ' alone.
        SetText(f, "txtSearch", "")
        SetRange(f, New Date(2001, 1, 1), New Date(2001, 1, 31))
        Press(f, "btnSubmit")
        Assert.Equal(0, GridRows(f, "dgDetail"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Pressing Enter on the goods grid opens the price dialog. It shows the old price 3.00, and
    ''' saving 4.5 returns OK. The new price is written to 商品信息, and a 商品调价 row keeps both the old
    ''' and the new price.
    ''' </summary>
    <Fact>
    Public Sub PriceChange_EnterOnTheGoodsGrid_SetsThePriceAndRecordsTheHistory()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim a = BizTestSetup.AddGoods(biz, "69" & Tag() & "93", "可乐", "饮料", "3")
        Dim f = Show(New wclSpxx.frmSP_BDJG With {.sBiz = biz})
        Press(f, "btnFind")
        Dim dg = Ctl(Of DataGridView)(f, "dgSpxx")
        SelectRow(dg, "商品条码", a.商品条码)
        ' Focus is given before the key is sent, so the grid handles it as the active control.
        dg.Focus()
        Dim strOld As String = ""
        Dim res As DialogResult = DialogResult.None
        ' The old price is captured inside the handler, because the dialog is gone by the time the
        ' key call returns.
        OnDialog("frmSetup_spjg", Sub(d)
                                      strOld = Ctl(Of TextBox)(d, "txtYsj").Text
                                      SetText(d, "txtYxsj", "4.5")
                                      Press(d, "btnSave")
                                      res = d.DialogResult
                                  End Sub)
        ' Sends a Windows key-down message (&H100) for Enter through the grid's own preprocessing.
        ' This reaches the key handling that opens the dialog.
        dg.PreProcessMessage(Message.Create(dg.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
        f.Close()
        Assert.Equal("3.00", strOld)
        Assert.Equal(DialogResult.OK, res)

        Assert.Equal(4.5D, CDec(BizTestSetup.Scalar(conn, "select 预设售价 from 商品信息 where 操作ID=@id", "@id", a.操作ID)))
        Assert.Equal(3D, CDec(BizTestSetup.Scalar(conn, "select 原先售价 from 商品调价 where 商品操作ID=@id", "@id", a.操作ID)))
        Assert.Equal(4.5D, CDec(BizTestSetup.Scalar(conn, "select 预设售价 from 商品调价 where 商品操作ID=@id", "@id", a.操作ID)))
    End Sub
End Class
