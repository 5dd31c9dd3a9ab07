Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Imports PCLASS_B001.pub
Imports bizSpxx.pub
Imports Xunit

''' <summary>
''' The report screens (rptSpxx) as the main window and the POS open them: the rows each hands to its
''' viewer for a known set of sales and purchases, and none for a range without data.
''' </summary>
<Collection("bizSpxx")>
Public Class ReportTests

    ''' <summary>
    ''' Built once, on first use, and shared by every test in this class; rows a test adds (the
    ''' purchase document below) stay for the tests after it.
    ''' </summary>
    Private Shared ReadOnly data As New Lazy(Of clsTBizSpxx)(AddressOf MakeData)

    ''' <summary>Two goods, a purchase of 10, and three sales (4 + 2 of the first, 1 of the second) this day.</summary>
    Private Shared Function MakeData() As clsTBizSpxx
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' Nine digits taken from the tick count keep the barcodes and the purchase id apart from
        ' data of other runs: 69 + 9 digits + 41 or 42 makes a 13-digit barcode.
        Dim t = (CLng(Now.Ticks Mod 1000000000L)).ToString("000000000")
        BizTestSetup.AddGoods(biz, "69" & t & "41", "啤酒", "饮料", "5")
        Dim g2 = BizTestSetup.AddGoods(biz, "69" & t & "42", "白酒", "饮料", "100")
        ' The only purchase: per the summary, 10 of the second good, priced at 100.
        biz.bizCgjhSaveCgxxBySpCzidAndPrice(New libSpxx.dsSpcg, "JHD" & t, EnumKcbdType.EnumKcbdType_Spcg, g2.操作ID, "10", "60")
        BizQueryTests.Sell(biz, "69" & t & "41", "4")
        BizQueryTests.Sell(biz, "69" & t & "42", "1")
        ' Sales total 4 × 5 + 1 × 100 + 2 × 5 = 130, the amount the daily sales report must add up
        ' to.
        BizQueryTests.Sell(biz, "69" & t & "41", "2")
        Return biz
    End Function

    Private Shared Function Ctl(Of T As Control)(f As Form, strName As String) As T
        ' Nested controls are searched too; a name that matches no control throws, because element
        ' 0 is read.
        Return CType(f.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>Opens the report as clsTForms does (its Load runs this month), returns the rows shown, then the rows for a past range.</summary>
    Private Shared Function ShownRows(f As Form, ByRef iPastRows As Integer) As DataTable
        ' f is typed only as Form, so its public sBiz field is set by reflection, before Show so
        ' that Load finds it.
        f.GetType.GetField("sBiz").SetValue(f, data.Value)
        f.Show()
        ' Lets Load and the first report refresh run before the viewer is read.
        Application.DoEvents()
        Dim viewer = Ctl(Of ReportViewer)(f, "ReportViewer1")
        ' The rows are taken now, for the month that Load sets, before the date range is changed.
        Dim rows = viewer.ShownRows
        ' A range from 20 to 10 days ago holds none of today's sales, so after Submit the viewer
        ' must show no rows.
        Ctl(Of DateTimePicker)(f, "dtpStart").Value = Today.AddDays(-20)
        Ctl(Of DateTimePicker)(f, "dtpEnd").Value = Today.AddDays(-10)
        Ctl(Of Button)(f, "btnSubmit").PerformClick()
        iPastRows = viewer.ShownRows.Rows.Count
        f.Close()
        Return rows
    End Function

    <Fact>
    Public Sub DailySales_ShowsEachSaleOfThePeriod()
        Dim iPast As Integer
        Dim rows = ShownRows(New rptSpxx.frmTJ_XSXX_DAY, iPast)
        Assert.Equal(3, rows.Rows.Count)
        ' 130 = 4 × 5 + 2 × 5 + 1 × 100, one row per sale.
        Assert.Equal(130D, rows.AsEnumerable.Sum(Function(r) CDec(r("应付金额"))))
        Assert.Equal(0, iPast)
    End Sub

    <Fact>
    Public Sub SalesRanking_ShowsGoodsByAmount()
        Dim iPast As Integer
        Dim rows = ShownRows(New rptSpxx.frmTJ_XSXX_TOP, iPast)
        Assert.Equal(2, rows.Rows.Count)
        ' 白酒 sold 1 × 100 = 100, more than 啤酒's (4 + 2) × 5 = 30, so it comes first; row 1 is 啤酒
        ' with its two sales summed to 6.
        Assert.Equal("白酒", rows.Rows(0)("商品名称"))
        Assert.Equal(6.0, CDbl(rows.Rows(1)("销售数量")))
        Assert.Equal(0, iPast)
    End Sub

    <Fact>
    Public Sub ProfitSummary_CountsTheSalesOfTheChosenDates()
        Dim f As New rptSpxx.frmTJ_XSLR_DAY
        f.sBiz = data.Value
        f.Show()
        Application.DoEvents()
        ' Load counts today's three sales; the past range below must count none.
        Assert.Equal("销售单数:3", Ctl(Of Label)(f, "Label14").Text)
        Ctl(Of DateTimePicker)(f, "dtpStart").Value = Today.AddDays(-20)
        Ctl(Of DateTimePicker)(f, "dtpEnd").Value = Today.AddDays(-10)
        Ctl(Of Button)(f, "btnSubmit").PerformClick()
        Assert.Equal("销售单数:0", Ctl(Of Label)(f, "Label14").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfitSummary_CountsThePurchaseDocumentsOfThePeriod()
        ' This purchase document goes into the shared data, so it stays for the tests of this
        ' class that run after it.
        Dim jhd = New libSpxx.dsJhd().进货单.New进货单Row
        jhd.操作ID = "JHDR" & Now.Ticks : jhd.进货日期 = Today.ToString("yyyy-MM-dd") : jhd.应付金额 = 600 : jhd.实付金额 = 600
        jhd.操作员 = "1" : jhd.操作时间 = Now : jhd.删除标志 = 0
        Assert.Equal(1, data.Value.sSpxxMod.sSpxx.InsertJhd(jhd))
        Dim f As New rptSpxx.frmTJ_XSLR_DAY
        f.sBiz = data.Value
        f.Show()
        Application.DoEvents()
        Assert.Equal("采购单数:1", Ctl(Of Label)(f, "lblCgds").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ProfitAndStockMovement_ShowTheStockMovementsOfThePeriod()
        For Each f As Form In {New rptSpxx.frmTJ_XSLR_DAY, New rptSpxx.frmTJ_KCXX_DAY}
            Dim iPast As Integer
            Dim rows = ShownRows(f, iPast)
            ' Four stock movements: the one purchase in and the three sales out, the sales
            ' carrying a negative quantity.
            Assert.Equal(4, rows.Rows.Count)
            Assert.Equal(3, rows.AsEnumerable.Count(Function(r) r("变动数量") < 0))
            Assert.Equal(0, iPast)
        Next
    End Sub

    <Fact>
    Public Sub PosPrintout_ShowsTheSaleLines()
        Dim dsSpxs As New libSpxx.dsSpxs
        Dim row = dsSpxs.POS销售商品.NewPOS销售商品Row
        ' 5 × 4 = 20, the discounted amount the printout must show.
        row.操作ID = "1" : row.销售操作ID = "XSD1" : row.商品名称 = "啤酒" : row.销售单价 = 5 : row.销售数量 = 4 : row.折后金额 = 20
        dsSpxs.POS销售商品.AddPOS销售商品Row(row)
        ' The print title is read from this global setting, which applies to all operators.
        data.Value.sSpxxMod.sCsb.InsertGlobalParaMemo("txtPosPrnTitle.Text", "示例小店", libSpxx.clsTCsb.EffectRange.AllOperator)
        Dim f As New rptSpxx.frmPOS_PRINT
        f.sBiz = data.Value
        ' The sale lines are handed to the binding source directly, not read from the database.
        f.dsSpxsBindingSource.DataSource = dsSpxs
        f.Show()
        Application.DoEvents()
        Dim rows = Ctl(Of ReportViewer)(f, "ReportViewer1").ShownRows
        Assert.Equal("示例小店", Ctl(Of Label)(f, "lblTitle").Text)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal(20D, CDec(rows.Rows(0)("折后金额")))
        f.Close()
    End Sub
End Class
