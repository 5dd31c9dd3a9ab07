Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports wclSpxx
Imports Xunit

''' <summary>
''' wclSpxx system, database and help screens: each form gets a business object over its
''' own database of the SQL Server stand-in (BizTestSetup), its boxes are filled and its own handler
''' run; the test then checks the file, the rows or the setting. The class shares the collection of
''' the other tests that write the test assembly's .config (NConnectionString), so they never overlap.
''' </summary>
<Collection("bizSpxx")>
Public Class WclSpxxSystemTests

    ''' <summary>
    ''' Ticks modulo 1000000000 is below one billion, so the "000000000" format always gives exactly
    ''' nine digits. For example, ticks ending in 0000123456789 give "123456789", and ticks ending
    ''' in 000000042 give "000000042". Tests put the tag into ids, barcodes and log texts so that
    ''' they can pick out their own rows.
    ''' </summary>
    Private Shared Function Tag() As String
        Return (CLng(Now.Ticks Mod 1000000000L)).ToString("000000000")
    End Function

    ''' <summary>A control or field of a form, by its name.</summary>
    Private Shared Function Member(Of T)(o As Object, strName As String) As T
        Const bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim tp As Type = o.GetType
        While tp IsNot Nothing
            Dim p = tp.GetProperty(strName, bf Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return CType(p.GetValue(o), T)
            Dim fi = tp.GetField(strName, bf Or BindingFlags.DeclaredOnly)
            If fi IsNot Nothing Then Return CType(fi.GetValue(o), T)
            tp = tp.BaseType
        End While
        Throw New MissingMemberException(o.GetType.Name, strName)
    End Function

    ''' <summary>Runs an event handler (or other Sub(sender, e)) of the object, declared on it or a base class.</summary>
    Private Shared Sub Handler(o As Object, strName As String)
        ' Like Member, it searches declared methods level by level, so a private handler of a base
        ' form is found too. The object itself is passed as sender and EventArgs.Empty as e, so
        ' the target must take exactly two parameters that accept these. An exception thrown
        ' inside the handler reaches the test wrapped by Invoke.
        Const bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim tp As Type = o.GetType
        While tp IsNot Nothing
            Dim m = tp.GetMethod(strName, bf)
            If m IsNot Nothing Then
                m.Invoke(o, New Object() {o, EventArgs.Empty})
                Return
            End If
            tp = tp.BaseType
        End While
        Throw New MissingMethodException(o.GetType.Name, strName)
    End Sub

    ''' <summary>
    ''' Wraps Scalar for count(*) queries; the first column of the first row is converted with CInt.
    ''' </summary>
    Private Shared Function Count(strConn As String, strSql As String, ParamArray paras() As Object) As Integer
        Return CInt(BizTestSetup.Scalar(strConn, strSql, paras))
    End Function

    <Fact>
    Public Sub BackupThenRestore_BringsTheBackedUpRowsBack()
        ' conn starts empty; in tests that query the business database afterwards, it is used as
        ' that database's connection string.
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' BackupDb (and so the restore) works on database jalderix: its tables, and goods of this test.
        Dim jal As String = TestServers.ConnectionString("jalderix")
        ' The schema of jalderix is created through clsTSpxx before the insert, so 商品信息 exists
        ' there.
        Dim sql As New clsTSql
        sql.ConnToSQLServer(jal)
        Dim sp As New libSpxx.clsTSpxx
        sp.initSpxx(EnumDbType.ltSql, sql)
        sp.CreateDB()
        ' "BAK" plus the nine-digit tag gives a twelve-character id, used as both 操作ID and 商品条码,
        ' so every query below finds exactly this row.
        Dim t As String = "BAK" & Tag()
        BizTestSetup.Exec(jal, "insert into 商品信息 (操作ID,商品条码,商品名称) values (@id,@id,'备份前')", "@id", t)
        ' The backup file goes into the server's data directory, and its name carries a space and
        ' Chinese text, so the path reaches the form as a user might type it.
        Dim strFile As String = Path.Combine(TestServers.SqlDataDir, t & " 的备份.bak")

        ' The form is never shown: sBiz is set, the box is filled and the click handler is run
        ' directly, and the outcome is read from lblMsg.
        Dim fBak As New frmDbBak With {.sBiz = biz}
        Member(Of TextBox)(fBak, "txtFile").Text = strFile
        Handler(fBak, "btnBackup_Click")
        Assert.Contains("成功", Member(Of Label)(fBak, "lblMsg").Text)
        Assert.True(File.Exists(strFile))

        ' Removing the row before the restore means the restore is the only way the name "备份前" can
        ' come back; the zero count proves the delete took effect.
        BizTestSetup.Exec(jal, "delete from 商品信息 where 操作ID=@id", "@id", t)
        Assert.Equal(0, Count(jal, "select count(*) from 商品信息 where 操作ID=@id", "@id", t))

        Dim fRes As New frmDbRes With {.sBiz = biz}
        Member(Of TextBox)(fRes, "txtFile").Text = strFile
        Handler(fRes, "btnRestore_Click")
        Assert.Contains("成功", Member(Of Label)(fRes, "lblMsg").Text)
        Assert.Equal("备份前", CStr(BizTestSetup.Scalar(jal, "select 商品名称 from 商品信息 where 操作ID=@id", "@id", t)))

        ' A file that is no backup is refused and the data stays.
        Dim strBad As String = Path.Combine(TestServers.SqlDataDir, t & ".txt")
        ' Plain text in a .bak-like location: the restore must refuse it, report 失败 in lblMsg and
        ' leave the restored row in place, so the count stays 1.
        File.WriteAllText(strBad, "not a backup")
        Member(Of TextBox)(fRes, "txtFile").Text = strBad
        Handler(fRes, "btnRestore_Click")
        Assert.Contains("失败", Member(Of Label)(fRes, "lblMsg").Text)
        Assert.Equal(1, Count(jal, "select count(*) from 商品信息 where 操作ID=@id", "@id", t))
    End Sub

    <Fact>
    Public Sub InitDb_EmptiesBusinessTablesOnlyAfterConfirmation()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        ' "69" & tag & "11" makes a 13-digit barcode, for example 69 + 123456789 + 11.
        BizTestSetup.AddGoods(biz, "69" & t & "11", "矿泉水", "饮料", "2")
        ' The sale header is written straight into the table, so the test does not depend on the
        ' POS code to have business data to clear.
        BizTestSetup.Exec(conn, "insert into POS销售单 (操作ID,销售日期,应付金额,实付金额,操作员,操作时间,CO_ID,VV_ID) values (@id,getdate(),2,2,'10001',getdate(),1,10001)", "@id", "XSD" & t)
        Dim f As New frmDbInit With {.sBiz = biz}

        ' The first click happens while ckbConfirm is unchecked: the label must ask for
        ' confirmation (确认) and the count over the whole table must still be 1, which relies on
        ' the database holding only this test's sale.
        Handler(f, "btnInit_Click")
        Assert.Contains("确认", Member(Of Label)(f, "lblMsg").Text)
        Assert.Equal(1, Count(conn, "select count(*) from POS销售单"))

        ' Only after the box is ticked does the handler clear the sales. The goods row must
        ' survive, and the box must be unticked again, so a second run needs a fresh confirmation.
        Member(Of CheckBox)(f, "ckbConfirm").Checked = True
        Handler(f, "btnInit_Click")
        Assert.Contains("完成", Member(Of Label)(f, "lblMsg").Text)
        Assert.Equal(0, Count(conn, "select count(*) from POS销售单"))
        Assert.Equal(1, Count(conn, "select count(*) from 商品信息"))   '业务数据 only: the goods stay
        Assert.False(Member(Of CheckBox)(f, "ckbConfirm").Checked)
    End Sub

    <Fact>
    Public Sub DealData_CleansOldCategoriesAndFillsGoodsDefaults()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g = BizTestSetup.AddGoods(biz, "69" & t & "21", "面包", "05", "4")
        ' 是否使用 is set to NULL so the cleanup has a missing default to fill; the category "05" is
        ' the old value it must blank out.
        BizTestSetup.Exec(conn, "update 商品信息 set 是否使用=NULL where 操作ID=@id", "@id", g.操作ID)
        Dim f As New frmDealData With {.sBiz = biz}
        ' Load runs before the deal handler, in the order the open form would run them.
        Handler(f, "frmDealData_Load")
        Handler(f, "btnDeal_Click")
        Assert.Equal("", CStr(BizTestSetup.Scalar(conn, "select 所属类别 from 商品信息 where 操作ID=@id", "@id", g.操作ID)))
        Assert.True(CBool(BizTestSetup.Scalar(conn, "select 是否使用 from 商品信息 where 操作ID=@id", "@id", g.操作ID)))
        ' Cast(Of String) requires every list item to be a string; the last message "数据清理结束。"
        ' marks the cleanup as finished.
        Assert.Contains("数据清理结束。", Member(Of ListBox)(f, "lstResult").Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ViewLog_ListsTheEntriesOfTheDateRange()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        ' The tag inside the log text makes this entry distinguishable from other entries written
        ' today.
        biz.sLog.AddLog("打开数据清理模块" & t, "10001", "")
        Dim f As New frmViewLog With {.sBiz = biz}
        ' The dataset is fetched once; the second query must leave it empty, so btnQuery_Click has
        ' to clear the table rather than append to it.
        Dim ds = Member(Of libLog.dsLog)(f, "dsLog1")
        Member(Of DateTimePicker)(f, "dtpStart").Value = Today
        Member(Of DateTimePicker)(f, "dtpEnd").Value = Today
        Handler(f, "btnQuery_Click")
        Assert.Contains(ds.操作信息表.Rows.Cast(Of DataRow), Function(r) CStr(r("操作内容")).Contains(t))

        ' A range from three to two days ago excludes the entry written just now, so both the
        ' table and the count label ("共0条") show zero.
        Member(Of DateTimePicker)(f, "dtpStart").Value = Today.AddDays(-3)
        Member(Of DateTimePicker)(f, "dtpEnd").Value = Today.AddDays(-2)
        Handler(f, "btnQuery_Click")
        Assert.Equal(0, ds.操作信息表.Rows.Count)
        Assert.Equal("共0条", Member(Of Label)(f, "lblCount").Text)
    End Sub

    <Fact>
    Public Sub About_ShowsNameEditionAndVersion()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        ' The edition is set before Load, because frmAbout_Load builds lblVerType from it,
        ' prefixed with "SSSM".
        biz.AppInfo.sVerType = "专业版"
        Dim f As New frmAbout With {.sBiz = biz}
        Handler(f, "frmAbout_Load")
        Assert.Equal(biz.AppInfo.strAppName, Member(Of Label)(f, "lblAppName").Text)
        Assert.Contains("SSSM专业版", Member(Of Label)(f, "lblVerType").Text)
        Assert.Contains(biz.AppInfo.strProductVer, Member(Of Label)(f, "lblVersion").Text)
    End Sub

    <Fact>
    Public Sub ConfigSplc_StoresSettingsTheScreensRead()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim f As New frmConfig_splc With {.sBiz = biz}
        Handler(f, "frmConfig_splc_Load")
        Assert.True(Member(Of CheckBox)(f, "ckbFlowLow").Checked)      'unset: the menus show
        ' Every setting is changed away from its unset state, so the reads below can only pass if
        ' btnSave_Click stored each one.
        Member(Of TextBox)(f, "txtPosPrnTitle").Text = "示例超市"
        Member(Of CheckBox)(f, "cbkChangeDate").Checked = True
        Member(Of CheckBox)(f, "ckbFlowLow").Checked = False
        Member(Of RadioButton)(f, "rbtFlowHigh").Checked = True
        Handler(f, "btnSave_Click")

        ' read as the POS and the main window read them
        Dim sCsb = biz.sSpxxMod.sCsb
        ' Each setting is read with the effect range the consuming screen uses. The title and the
        ' date box use AllOperator; the flow box uses 有效, and IsTrueOrNullEmpty being False proves
        ' a non-empty false value was stored.
        Assert.Equal("示例超市", sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", libSpxx.clsTCsb.EffectRange.AllOperator))
        Assert.Contains("True", sCsb.GetGlobalParaMemo("cbkChangeDate.Checked", libSpxx.clsTCsb.EffectRange.AllOperator))
        Assert.False(biz.sComm.IsTrueOrNullEmpty(sCsb.GetGlobalParaMemo("ckbFlowLow.Checked", libSpxx.clsTCsb.EffectRange.有效)))
        ' the flow help of the main window now opens the high (VIP) page in tab 0
        Dim tc As New TabControl
        ' clsTForms gets a new TabControl, so the page that the flow help opens is at index 0.
        Dim sForm As New clsTForms(biz, tc)
        Handler(sForm, "actXt_Help_Flow")
        Assert.IsType(Of frmHelp_High_Vip)(tc.TabPages(0).Controls(0))

        ' opened again, the form shows what was stored
        Dim f2 As New frmConfig_splc With {.sBiz = biz}
        Handler(f2, "frmConfig_splc_Load")
        Assert.Equal("示例超市", Member(Of TextBox)(f2, "txtPosPrnTitle").Text)
        Assert.False(Member(Of CheckBox)(f2, "ckbFlowLow").Checked)
        Assert.True(Member(Of RadioButton)(f2, "rbtFlowHigh").Checked)
    End Sub

    <Fact>
    Public Sub HelpHighVip_OpensItsScreensAsTabs()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim tc As New TabControl
        Dim sForm As New clsTForms(biz, tc)
        ' The help page opens screens through sForm into tc in click order, so BDJG lands on page
        ' 0 and SPXX on page 1; a count of 2 shows that each click adds its own page.
        Dim f As New frmHelp_High_Vip(biz, sForm, tc)
        Handler(f, "btnSp_Bdjg_Click")
        Handler(f, "btnSp_Spxx_Click")
        Assert.Equal(2, tc.TabPages.Count)
        Assert.IsType(Of frmSP_BDJG)(tc.TabPages(0).Controls(0))
        Assert.IsType(Of frmSP_SPXX)(tc.TabPages(1).Controls(0))
    End Sub

    <Fact>
    Public Sub SpTjPos_ShowsThisOperatorsAndAllOfTodaysSales()
        Dim conn As String = ""
        Dim biz = BizTestSetup.NewBiz(conn)
        Dim t = Tag()
        Dim g = BizTestSetup.AddGoods(biz, "69" & t & "31", "牛奶", "饮料", "5")
        Dim dsSpxx As New libSpxx.dsSpxx
        Dim dsSpxs As New libSpxx.dsSpxs
        ' A new sale id of kind "XSD" is created, a sale is opened under it, and the barcode is
        ' added with "3" as the quantity: 3 × 5 = 15.
        Dim saleId = biz.sSpxxMod.sSpxx.GetCzID("XSD")
        biz.bizSpPosAddNewXsxx(dsSpxs, saleId)
        biz.bizSpPosGetSpxx(dsSpxx, dsSpxs, "69" & t & "31", "3", saleId, 0, 0D, "0")
        Dim iSales As Integer = 0
        ' Saved as paid 15 with "不打印", no receipt is printed; iReturn must be 1.
        Assert.Equal(1, biz.bizSpPosSaveSpxs(dsSpxs, "15", "", Today, "不打印", "", iSales).iReturn)
        ' another cashier's line today
        BizTestSetup.Exec(conn, "insert into POS销售商品 (操作ID,销售操作ID,商品操作ID,商品名称,销售单价,销售数量,销售总金额,操作员,操作时间,CO_ID,VV_ID) values (@id,'X',@sp,'牛奶',5,2,10,'20002',getdate(),1,20002)",
                          "@id", "L" & t, "@sp", g.操作ID)

        ' lblMine counts only this operator's sales: 3 items, 15.00. lblAll counts everyone's
        ' sales today: 3 + 2 = 5 items and 15 + 10 = 25.00.
        Dim f As New frmSP_TJ_POS With {.sBiz = biz}
        Handler(f, "frmSP_TJ_POS_Load")
        Assert.Contains("数量 3", Member(Of Label)(f, "lblMine").Text)
        Assert.Contains("金额 15.00", Member(Of Label)(f, "lblMine").Text)
        Assert.Contains("数量 5", Member(Of Label)(f, "lblAll").Text)
        Assert.Contains("金额 25.00", Member(Of Label)(f, "lblAll").Text)
    End Sub

End Class
