Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports wclSpxx
Imports Xunit

''' <summary>
''' wclSpxx dialogs that the existing screens open, each worked from the screen that opens
''' it: the screen (POS, code tables, members, rights, contacts) is shown over a business object on a
''' fresh local database and user centre of the SQL Server stand-in, logged in as a registered VV
''' user; its button or handler opens the modal dialog, which DialogDriver fills and confirms as a
''' user would. Results are checked where the job leaves them: the screen's data, the database, the
''' held-sale folder or the SMTP sink. MsgBoxCatcher closes message boxes and keeps their texts.
''' </summary>
<Collection("bizSpxx")>
Public Class WclSpxxDialogTests

#Region "helpers"

    ''' <summary>
    ''' Works the modal dialog of type TD that the screen opens: each time one is shown, runs the
    ''' action on it (fill boxes, click buttons) and closes it if the action left it open.
    ''' </summary>
    Private NotInheritable Class DialogDriver(Of TD As Form)
        Implements IDisposable
        ''' <summary>
        ''' Runs once for each showing of a TD, on the UI thread, inside the dialog's own modal
        ''' loop.
        ''' </summary>
        Private ReadOnly act As Action(Of TD)
        ''' <summary>
        ''' Ticks arrive through the modal dialog's message loop, which is how the driver gets
        ''' control while ShowDialog blocks the test's call.
        ''' </summary>
        Private ReadOnly tmr As New Timer With {.Interval = 50}
        ''' <summary>
        ''' The number of showings the action ran on; tests assert it to prove the screen opened the
        ''' dialog that many times.
        ''' </summary>
        Public Ran As Integer
        ''' <summary>What the action threw (an assertion that failed inside the dialog); Dispose rethrows it.</summary>
        Private failure As Exception
        Public Sub New(a As Action(Of TD))
            act = a
            AddHandler tmr.Tick, AddressOf OnTick
            tmr.Start()
        End Sub
        Private Sub OnTick(sender As Object, e As EventArgs)
            For Each f As Form In Application.OpenForms
                ' Only a visible modal TD is taken, so a form of that type shown without
                ' ShowDialog is left alone.
                If TypeOf f Is TD AndAlso f.Visible AndAlso f.Modal Then
                    ' Stopped while the action runs: its clicks and message boxes pump messages,
                    ' and a tick then would enter this handler again for the same dialog.
                    tmr.Stop()
                    Ran += 1
                    Try
                        act(CType(f, TD))
                    Catch ex As Exception
                        ' Only the first failure is kept; throwing here would go into the message
                        ' loop, so it waits for Dispose.
                        If failure Is Nothing Then failure = ex
                    Finally
                        ' Closing ends ShowDialog when the action did not; the timer starts again
                        ' to catch a later showing.
                        If f.Visible Then f.Close()
                        tmr.Start()
                    End Try
                    ' The Close above changes OpenForms, so the loop stops here.
                    Exit For
                End If
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            tmr.Stop()
            tmr.Dispose()
            ' The dialog's type goes into the message and the original stays as inner exception; a
            ' failed assertion inside the dialog therefore surfaces where the Using block ends.
            If failure IsNot Nothing Then Throw New Exception("in " & GetType(TD).Name & ": " & failure.Message, failure)
        End Sub
    End Class

    ''' <summary>A control or field of a form by its name (the designers' controls are Friend).</summary>
    Private Shared Function Ctl(o As Object, strName As String) As Object
        ' NonPublic is needed because the designer's controls are Friend.
        Const bf = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = o.GetType.GetProperty(strName, bf)
        If p IsNot Nothing Then Return p.GetValue(o)
        ' A property is tried first, then a field; a name that is neither throws here.
        Return o.GetType.GetField(strName, bf).GetValue(o)
    End Function

    Private Shared Sub SetText(o As Object, strName As String, strText As String)
        ' Setting Text raises TextChanged, so the form's handlers for it run as when typing.
        CType(Ctl(o, strName), Control).Text = strText
    End Sub

    ''' <summary>Runs a (private) method of the screen, as its key or menu handler does.</summary>
    Private Shared Function Run(o As Object, strName As String, ParamArray args() As Object) As Object
        ' The method is looked up by name alone; DoEvents then lets windows and messages the call
        ' started be processed.
        Dim r = o.GetType.GetMethod(strName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(o, args)
        Application.DoEvents()
        Return r
    End Function

    ''' <summary>Clicks a button (its OnClick, so the Handles run as on a real click) or a tool strip item.</summary>
    Private Shared Sub Click(b As Object)
        ' Tool strip items are not Controls and have no OnClick to reach, so PerformClick is used.
        If TypeOf b Is ToolStripItem Then
            CType(b, ToolStripItem).PerformClick()
        Else
            ' OnClick is protected, hence reflection; the call is virtual, so Button's own OnClick
            ' runs too, and a button with a DialogResult still closes its modal form.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(b, New Object() {EventArgs.Empty})
        End If
        Application.DoEvents()
    End Sub

    Private Shared Function Shown(Of TF As Form)(f As TF, sBiz As clsTBizSpxx) As TF
        ' sBiz is set before Show, so the screen's Load already sees it.
        f.GetType.GetField("sBiz").SetValue(f, sBiz)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Class TUser
        ''' <summary>
        ''' The values AddUser registered, kept so tests can search for the user and compare ids.
        ''' </summary>
        Public Id, Name, Mobile, Mail As String
    End Class

    Private Shared Function AddUser(sBiz As clsTBizSpxx) As TUser
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Mobile: 139 + 8 digits from the tick count = 11 digits starting with 1; the GUID tag
        ' keeps name and mail apart between users.
        Dim u As New TUser With {.Name = "u" & tag, .Mobile = "139" & (CLng(Now.Ticks Mod 100000000L)).ToString("00000000"), .Mail = tag & "@shop.example"}
        Dim strRet As String = ""
        ' Both the plain password and its sSafe encryption are passed; the returned id is kept as
        ' text, and "0" fails the registration.
        u.Id = sBiz.sUserMod.sVVUser.RegVVUser(u.Name, u.Mobile, u.Mail, "", "pw123456", sBiz.sSafe.EnCrypt("pw123456"), "1.0", strRet).ToString
        Assert.NotEqual("0", u.Id)
        Return u
    End Function

    ''' <summary>
    ''' A business object as the launcher builds it (local database through the local config, its
    ''' tables, a user centre), logged in as a new VV user of company 1; the POS's first-run help is
    ''' marked as seen.
    ''' </summary>
    Private Shared Function NewBiz() As clsTBizSpxx
        Dim sBiz As New clsTBizSpxx(EnumDbType.Lx_Ssn)
        sBiz.sConfig.SetConfigValue("SqlServerAddr", "")
        With sBiz.sUserMod.sVVUser
            ' The user centre gets a database of its own, apart from the shop database set below.
            .ConnectionString = TestServers.ConnectionString(TestServers.NewDatabaseName("usr"))
            .SmsUrl = WebServers.SoapUrl("s_Sms.asmx")
            .SmtpServer = "127.0.0.1"
            .SmtpPort = WebServers.SmtpPort
            ' Connection, SMS and SMTP settings are all set before CreateUserCenterDb.
            .CreateUserCenterDb()
        End With
        ' The shop database's connection string is stored encrypted with sEncry, ahead of the two
        ' calls that set up the local database and its tables.
        sBiz.sConfig.SetConfigValue("NConnectionString", sBiz.sEncry.EncryptString(TestServers.ConnectionString(TestServers.NewDatabaseName("dlg"))))
        sBiz.bizInitLocalCsbAndDb()
        sBiz.bizDbDataCreateDb()
        Dim u = AddUser(sBiz)
        Dim iRetry As Integer = 0
        ' Company 1, the new user's name and password; OK means the check passed and the business
        ' object is logged in as that user.
        Assert.Equal(DialogResult.OK, sBiz.bizUserIsPwdChkPassed(Nothing, Nothing, "1", u.Name, "pw123456", False, False, False, False, iRetry, "1.0"))
        sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("TRAINED", "True", libSpxx.clsTCsb.EffectRange.LocalComputer)
        Return sBiz
    End Function

    Private Shared Sub AddGoods(sBiz As clsTBizSpxx, strSptm As String, strSpmc As String, dPrice As Decimal, Optional strSpdw As String = "")
        Dim ds As New libSpxx.dsSpxx
        Dim row = ds.商品信息.New商品信息Row
        ' Ids come from GetCzID with type code 311, as the goods records use.
        row.操作ID = sBiz.sSpxxMod.sSpxx.GetCzID("311")
        row.商品条码 = strSptm
        row.商品名称 = strSpmc
        row.预设售价 = dPrice
        ' The unit is set only when given; otherwise the column keeps the row's default.
        If strSpdw <> "" Then row.商品单位 = strSpdw
        row.操作员 = sBiz.sUserMod.gVVUserID
        row.操作时间 = Now
        row.是否使用 = True
        ' InsertLocalSpxxByRow must report at least one row written.
        Assert.True(sBiz.sSpxxMod.sSpxx.InsertLocalSpxxByRow(row) > 0)
    End Sub

    ''' <summary>Scans a code at the POS (the code box, then the lookup Enter runs).</summary>
    Private Shared Sub Scan(pos As frmSP_POS, strCode As String)
        ' Code box first, then GetSpxx, as the lookup Enter does; the box is cleared afterwards so
        ' the next scan starts empty.
        SetText(pos, "txtSpbm", strCode)
        Run(pos, "GetSpxx")
        SetText(pos, "txtSpbm", "")
    End Sub

    Private Shared Function Lines(pos As frmSP_POS) As libSpxx.dsSpxs.POS销售商品DataTable
        ' DsSpxs1 is the screen's dataset; its POS销售商品 table holds the lines of the sale in
        ' progress.
        Return CType(Ctl(pos, "DsSpxs1"), libSpxx.dsSpxs).POS销售商品
    End Function
#End Region

#Region "POS"
    <Fact>
    Public Sub Pos_EditLine_QuantityPriceDiscount()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6906000000011", "苹果", 5D)
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Scan(pos, "6906000000011")
            Assert.Equal(1, Lines(pos).Rows.Count)
            ' The first OK with 3x must be refused and leave the dialog open; then 3 at price 10
            ' with discount 90 gives 3 × 10 × 0.9 = 27.
            Using d As New DialogDriver(Of frmSP_POS_Modi)(Sub(dlg)
                                                               Assert.Equal("苹果", CType(Ctl(dlg, "lblSpmc"), Label).Text)
                                                               SetText(dlg, "txtNewSpsl", "3x")
                                                               SetText(dlg, "txtSpjg", "10")
                                                               SetText(dlg, "txtZkl", "90")
                                                               Click(Ctl(dlg, "btnOK"))
                                                               Assert.True(dlg.Visible)
                                                               SetText(dlg, "txtNewSpsl", "3")
                                                               Click(Ctl(dlg, "btnOK"))
                                                           End Sub)
                ' ModiSpxx opens the edit dialog for the line that was just scanned.
                Run(pos, "ModiSpxx")
                Assert.Equal(1, d.Ran)
            End Using
            ' The text of the refusal on 3x.
            Assert.True(mc.Has("请输入正确的数量"))
            Assert.Equal(3.0, Lines(pos)(0).销售数量)
            Assert.Equal(27D, Lines(pos)(0).销售总金额)
            ' The total label is parsed as a Decimal and must match the line total, 27.
            Assert.Equal(27D, Decimal.Parse(CType(Ctl(pos, "lblJe"), Label).Text))
        End Using
    End Sub

    <Fact>
    Public Sub Pos_TwoGoodsOneBarcode_TheChosenIsSold()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6901000000017", "红茶", 3D)
        AddGoods(sBiz, "6901000000017", "绿茶", 4D)
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Dim strChosen As String = ""
            ' Two goods share the barcode, so the scan opens the select dialog instead of adding a
            ' line directly.
            Using d As New DialogDriver(Of frmSP_POS_Select)(Sub(dlg)
                                                                 Dim dgv = CType(Ctl(dlg, "dgvSpxx"), DataGridView)
                                                                 Assert.Equal(2, dgv.Rows.Count)
                                                                 ' The current cell picks the second row; its column
                                                                 ' 1 value is read as the name, since the row order
                                                                 ' is not fixed, and is compared with the sold line
                                                                 ' below.
                                                                 dgv.CurrentCell = dgv.Rows(1).Cells(0)
                                                                 strChosen = dgv.Rows(1).Cells(1).Value.ToString
                                                                 Click(Ctl(dlg, "btnOK"))
                                                             End Sub)
                Scan(pos, "6901000000017")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(1, Lines(pos).Rows.Count)
            Assert.Equal(strChosen, Lines(pos)(0).商品名称)
        End Using
    End Sub

    <Fact>
    Public Sub Pos_FindGoodsByShortCode_SellsIt_UnknownTextFindsNothing()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6902000000016", "香蕉", 2.5D)
        ' The pinyin abbreviation of the name is passed in lowercase, and the query must still
        ' find this one good.
        Dim strJm = PCLASS_C001.pub.clsTChn.GetPyAbbr("香蕉").ToLower
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Using d As New DialogDriver(Of frmSP_POS_Qry)(Sub(dlg)
                                                              Assert.Equal(1, CType(Ctl(dlg, "dgvSpxx"), DataGridView).Rows.Count)
                                                              Click(Ctl(dlg, "btnOK"))
                                                          End Sub)
                ' ShowPosQry is run with the search text as its argument, as the screen's key
                ' handler does.
                Run(pos, "ShowPosQry", strJm)
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(1, Lines(pos).Rows.Count)
            Assert.Equal("香蕉", Lines(pos)(0).商品名称)
            ' The kept dialog is shown again with text no goods match (a quote in it): OK is refused, Cancel adds nothing.
            Using d As New DialogDriver(Of frmSP_POS_Qry)(Sub(dlg)
                                                              Assert.Equal(0, CType(Ctl(dlg, "dgvSpxx"), DataGridView).Rows.Count)
                                                              ' OK with an empty list must be refused with a
                                                              ' message, leaving the dialog open for Cancel.
                                                              Click(Ctl(dlg, "btnOK"))
                                                              Assert.True(dlg.Visible)
                                                              Click(Ctl(dlg, "btnCancel"))
                                                          End Sub)
                ' The quote in the text must give an empty list, not an error.
                Run(pos, "ShowPosQry", "q'xz")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("请选择商品"))
            Assert.Equal(1, Lines(pos).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Pos_UnknownBarcode_IsEnteredStoredAndSold()
        Dim sBiz = NewBiz()
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            ' An unknown barcode opens the goods entry dialog with the code filled in; an empty
            ' name is refused, then name and price 4.5 are saved.
            Using d As New DialogDriver(Of frmSP_SPXX_Spxx)(Sub(dlg)
                                                                Assert.Equal("6903000000015", CType(Ctl(dlg, "txtSpbm"), TextBox).Text)
                                                                SetText(dlg, "txtSPMC", "")
                                                                Click(Ctl(dlg, "btnOK"))
                                                                Assert.True(dlg.Visible)
                                                                SetText(dlg, "txtSPMC", "新到酸奶")
                                                                SetText(dlg, "txtDj", "4.5")
                                                                Click(Ctl(dlg, "btnOK"))
                                                            End Sub)
                Scan(pos, "6903000000015")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("商品名称不能为空"))
            ' After the dialog saves, the new good is sold at once as the scan's single line.
            Assert.Equal(1, Lines(pos).Rows.Count)
            Assert.Equal(4.5D, Lines(pos)(0).销售单价)
        End Using
        ' The new good must also be stored, found afterwards by its barcode.
        Dim ds = sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(New libSpxx.dsSpxx, "6903000000015")
        Assert.Equal(1, ds.商品信息.Rows.Count)
        Assert.Equal("新到酸奶", ds.商品信息(0).商品名称)
    End Sub

    <Fact>
    Public Sub Pos_Pay_ShowsChange_RefusesTooLittle_SavesTheSaleWithItsRemark()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6907000000010", "面包", 12.3D)
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Scan(pos, "6907000000010")
            Using d As New DialogDriver(Of frmSP_POS_Pay)(Sub(dlg)
                                                              SetText(dlg, "txtPay", "10")
                                                              ' Change is paid minus due: 10 − 12.3 = −2.30,
                                                              ' formatted as the label does; OK must then be
                                                              ' refused.
                                                              Assert.Equal((-2.3D).ToString("0.00"), CType(Ctl(dlg, "lblZl"), Label).Text)
                                                              Click(Ctl(dlg, "btnOK"))
                                                              Assert.True(dlg.Visible)
                                                              SetText(dlg, "txtPay", "20")
                                                              ' 20 − 12.3 = 7.70, enough to pay.
                                                              Assert.Equal((7.7D).ToString("0.00"), CType(Ctl(dlg, "lblZl"), Label).Text)
                                                              SetText(dlg, "txtBz", "现金")
                                                              ' No printing, so saving runs without a printer.
                                                              CType(Ctl(dlg, "cbxPrintType"), ComboBox).Text = "不打印"
                                                              Click(Ctl(dlg, "btnOK"))
                                                          End Sub)
                Run(pos, "SaveXsxx")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("实收金额不足"))
            ' After a saved sale the lines are cleared for the next one.
            Assert.Equal(0, Lines(pos).Rows.Count)
        End Using
        ' The database is new, so this sale is its only header and line.
        Dim ds = sBiz.sSpxxMod.sSpxx.GetSpxs(New libSpxx.dsSpxs, "")
        Assert.Equal(1, ds.POS销售单.Rows.Count)
        Assert.Equal("现金", ds.POS销售单(0).备注)
        Assert.Equal(1, ds.POS销售商品.Rows.Count)
    End Sub

    <Fact>
    Public Sub Pos_HoldAndResume()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6908000000019", "牛奶", 6D)
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Scan(pos, "6908000000019")
            ' lblCzid shows the sale's id; holding must give a new id, and resuming must bring
            ' this one back.
            Dim strCzid = CType(Ctl(pos, "lblCzid"), Label).Text
            Using d As New DialogDriver(Of Keep)(Sub(dlg)
                                                     Assert.Equal(strCzid, CType(Ctl(dlg, "lblXsd"), Label).Text)
                                                     SetText(dlg, "txtBz", "顾客去取钱")
                                                     Click(Ctl(dlg, "btnOK"))
                                                 End Sub)
                ' SaveGdxx holds the sale through the Keep dialog and clears the screen.
                Run(pos, "SaveGdxx")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(0, Lines(pos).Rows.Count)
            Assert.NotEqual(strCzid, CType(Ctl(pos, "lblCzid"), Label).Text)
            Using d As New DialogDriver(Of DisKeep)(Sub(dlg)
                                                        Dim dg = CType(Ctl(dlg, "dgMain"), DataGrid)
                                                        Dim dv = CType(dg.DataSource, DataView)
                                                        ' The held-sale folder may also hold sales from
                                                        ' other tests, so the row is chosen by its id in
                                                        ' column 0.
                                                        For i = 0 To dv.Count - 1
                                                            If dv(i)(0).ToString = strCzid Then dg.CurrentRowIndex = i
                                                        Next
                                                        Assert.Equal("顾客去取钱", dv(dg.CurrentRowIndex)("备注").ToString)
                                                        Click(Ctl(dlg, "btnOK"))
                                                    End Sub)
                Run(pos, "GetGdSpxx")
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(strCzid, CType(Ctl(pos, "lblCzid"), Label).Text)
            Assert.Equal(1, Lines(pos).Rows.Count)
            Assert.Equal("牛奶", Lines(pos)(0).商品名称)
        End Using
    End Sub

    <Fact>
    Public Sub Pos_ResumeWithNothingHeld_SaysSoAndReturnsToTheSale()
        Dim sBiz = NewBiz()
        Dim strPath = bizSpxx.pub.clsTBizSpxx.bizSpPosGetGdspPath()
        ' The held-sale folder comes from a Shared method, the same path for every business
        ' object, so deleting it makes the list empty.
        If IO.Directory.Exists(strPath) Then IO.Directory.Delete(strPath, True)
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Using d As New DialogDriver(Of DisKeep)(Sub(dlg)
                                                        Assert.Equal("没有挂单", CType(Ctl(dlg, "lblHelp"), Label).Text)
                                                        CType(Ctl(dlg, "dgMain"), DataGrid).Focus()
                                                        Click(Ctl(dlg, "btnCancel"))
                                                    End Sub)
                ' GetGdSpxx returns -1 when nothing was resumed.
                Assert.Equal(-1, CInt(Run(pos, "GetGdSpxx")))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(0, Lines(pos).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PosTree_AddSupplier_AndShowItsDetails()
        Dim sBiz = NewBiz()
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Using d As New DialogDriver(Of frmCoAdd)(Sub(dlg)
                                                         SetText(dlg, "txtCoName", "鲜果批发")
                                                         SetText(dlg, "txtVVName", "李四")
                                                         Click(Ctl(dlg, "btnSave"))
                                                     End Sub)
                ' The POS tree's add-company button opens the company dialog.
                Click(Ctl(pos, "tspAddCo"))
                Assert.Equal(1, d.Ran)
            End Using
            Dim tv = CType(Ctl(pos, "tvVVInfo"), TreeView)
            ' VV_SUPPLIER is searched at every level; the new company is then found by name among
            ' its direct children.
            Dim nodeCo = tv.Nodes.Find("VV_SUPPLIER", True)(0).Nodes.Find("鲜果批发", False)(0)
            ' The selected node is the company the details menu item acts on.
            tv.SelectedNode = nodeCo
            Application.DoEvents()
            Dim strShown As String = "", iContacts As Integer = -1
            Using d As New DialogDriver(Of frmCoDetail)(Sub(dlg)
                                                            strShown = CType(Ctl(dlg, "txtCoName"), TextBox).Text
                                                            iContacts = CType(Ctl(dlg, "dgvContact"), DataGridView).Rows.Count
                                                        End Sub)
                Click(Ctl(pos, "查看资料VToolStripMenuItem"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal("鲜果批发", strShown)
            ' One contact: the person entered with the company.
            Assert.Equal(1, iContacts)
        End Using
    End Sub
#End Region

#Region "code tables, members, rights"
    <Fact>
    Public Sub Csb_AddACode_AndImportTheUnitsTheGoodsUse()
        Dim sBiz = NewBiz()
        AddGoods(sBiz, "6905000000012", "矿泉水", 2D, "箱")
        Using mc As New MsgBoxCatcher, f = Shown(New frmCSB, sBiz)
            Dim tv = CType(Ctl(f, "tvType"), TreeView)
            tv.ExpandAll()
            ' The node whose text contains 计量单位 under the first root; the add and import buttons
            ' act on the selected type.
            tv.SelectedNode = tv.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text.Contains("计量单位"))
            Application.DoEvents()
            Using d As New DialogDriver(Of frmCSB_ADD)(Sub(dlg)
                                                           ' A code without a name must be refused with the
                                                           ' dialog still open.
                                                           SetText(dlg, "txtParaCode", "J99")
                                                           Click(Ctl(dlg, "btnSave"))
                                                           Assert.True(dlg.Visible)
                                                           SetText(dlg, "txtParaName", "打")
                                                           Click(Ctl(dlg, "btnSave"))
                                                       End Sub)
                Click(Ctl(f, "btnAdd"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("参数名称不能为空"))
            Dim lv = CType(Ctl(f, "lvPara"), ListView)
            Assert.Contains(lv.Items.Cast(Of ListViewItem), Function(i) i.Text = "J99" AndAlso i.SubItems(1).Text = "打")
            Using d As New DialogDriver(Of frmCSB_IMP)(Sub(dlg)
                                                           ' The goods unit 箱 must be offered, listed as an
                                                           ' entry ending with ,箱.
                                                           Assert.Contains(CType(Ctl(dlg, "lstSource"), ListBox).Items.Cast(Of String), Function(s) s.EndsWith(",箱"))
                                                           Click(Ctl(dlg, "btnAddAll"))
                                                           Click(Ctl(dlg, "btnOK"))
                                                       End Sub)
                Click(Ctl(f, "btnImp"))
                Assert.Equal(1, d.Ran)
            End Using
            ' After import the unit shows in the screen's list.
            Assert.Contains(lv.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "箱")
        End Using
        Dim ds = sBiz.sSpxxMod.sCsb.GetCsbFilterByTypeName(New libSpxx.dsCsb, "计量单位")
        ' The imported unit must also be stored under this type in the database.
        Assert.Contains(ds.参数表.Rows.Cast(Of libSpxx.dsCsb.参数表Row), Function(r) r.CS_ParaName = "箱" AndAlso r.CS_TypeCode = "64")
    End Sub

    <Fact>
    Public Sub Hyxx_AddAMember_ThenEditIt()
        Dim sBiz = NewBiz()
        Using mc As New MsgBoxCatcher, f = Shown(New frmHY_HYXX, sBiz)
            Using d As New DialogDriver(Of frmHY_HYXX_ADD)(Sub(dlg)
                                                               ' Saving with only an ID must be refused, then name
                                                               ' and mobile complete the member.
                                                               SetText(dlg, "txtID", "VIP0001")
                                                               Click(Ctl(dlg, "btnSave"))
                                                               Assert.True(dlg.Visible)
                                                               SetText(dlg, "txtName", "张三")
                                                               SetText(dlg, "txtMobile", "13800000000")
                                                               Click(Ctl(dlg, "btnSave"))
                                                           End Sub)
                Click(Ctl(f, "btnAdd"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("会员姓名不能为空"))
            Dim bs = CType(Ctl(f, "BindingSource1"), BindingSource)
            ' One member after the add; position 0 selects it for btnModi.
            Assert.Equal(1, bs.Count)
            bs.Position = 0
            ' The edit dialog opens filled from the selected member.
            Using d As New DialogDriver(Of frmHY_HYXX_ADD)(Sub(dlg)
                                                               Assert.Equal("张三", CType(Ctl(dlg, "txtName"), TextBox).Text)
                                                               SetText(dlg, "txtName", "张三丰")
                                                               Click(Ctl(dlg, "btnSave"))
                                                           End Sub)
                Click(Ctl(f, "btnModi"))
                Assert.Equal(1, d.Ran)
            End Using
        End Using
        Dim ds = sBiz.sSpxxMod.sSpxx.GetHyxx(New libSpxx.dsHyxx, "")
        ' Still one member: the edit changed the name in place, kept the ID and did not touch the
        ' mobile.
        Assert.Equal(1, ds.HYXX.Rows.Count)
        Assert.Equal("VIP0001", ds.HYXX(0).ID)
        Assert.Equal("张三丰", ds.HYXX(0).NAME)
        Assert.Equal("13800000000", ds.HYXX(0).MOBILE)
    End Sub

    <Fact>
    Public Sub SmUser_FirstOpeningAddsTheAdministrator_AddsTheFoundVVUserAsCashier_SavesATick()
        Dim sBiz = NewBiz()
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Shown(New frmSM_User, sBiz)
            ' Opening the screen for the first time must already have given the logged-in user
            ' RIGHT0 = 1.
            Dim dsAdm = sBiz.sSpxxMod.sSpxx.GetVVRightByVVId(New libSpxx.dsVVRight, sBiz.sUserMod.gVVUserID)
            Assert.Equal(CByte(1), dsAdm.VVRIGHT(0).RIGHT0)
            Using d As New DialogDriver(Of frmSM_Find)(Sub(dlg)
                                                           ' A name that does not exist must leave Add
                                                           ' disabled; the real name then shows the found
                                                           ' user's id.
                                                           SetText(dlg, "txtFind", "nosuch" & u.Name)
                                                           Click(Ctl(dlg, "btnFind"))
                                                           Assert.False(CType(Ctl(dlg, "btnAdd"), Button).Enabled)
                                                           SetText(dlg, "txtFind", u.Name)
                                                           Click(Ctl(dlg, "btnFind"))
                                                           Assert.Equal(u.Id, CType(Ctl(dlg, "lblVVID"), Label).Text)
                                                           Click(Ctl(dlg, "btnAdd"))
                                                       End Sub)
                Click(Ctl(f, "btnAdd"))
                Assert.Equal(1, d.Ran)
            End Using
            Dim dsShown = CType(Ctl(f, "DsRight1"), libSpxx.dsVVRight)
            ' The added user must be in the screen's rights dataset at once.
            Assert.Contains(dsShown.VVRIGHT.Rows.Cast(Of libSpxx.dsVVRight.VVRIGHTRow), Function(r) r.VV_ID.ToString = u.Id)
        End Using
        Dim ds = sBiz.sSpxxMod.sSpxx.GetVVRightByVVId(New libSpxx.dsVVRight, u.Id)
        ' Added as cashier: RIGHT1 set, RIGHT0 not.
        Assert.Equal(CByte(0), ds.VVRIGHT(0).RIGHT0)
        Assert.Equal(CByte(1), ds.VVRIGHT(0).RIGHT1)

        ' 管理员 ticked in the grid for the new user, saved, and shown ticked on the next opening
        For i = 1 To 2
            ' First opening ticks and saves; second opening only checks the tick came back, then
            ' leaves the loop.
            Using mc As New MsgBoxCatcher, f = Shown(New frmSM_User, sBiz)
                CType(Ctl(f, "ckbEnable"), CheckBox).Checked = True
                Dim dg = CType(Ctl(f, "dgSpxx"), DataGridView)
                ' Column 0 holds the user id; column 2 is the cell ticked for this user.
                Dim cell = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = u.Id).Cells(2)
                If i = 2 Then Assert.Equal(CObj(True), cell.FormattedValue) : Exit For
                dg.CurrentCell = cell
                dg.BeginEdit(False)
                ' The value is set through IDataGridViewEditingCell while the cell is in edit
                ' mode, as a mouse tick would.
                CType(cell, IDataGridViewEditingCell).EditingCellFormattedValue = True
                Click(Ctl(f, "btnSave"))   ' 保存 ends the edit of the row being edited
            End Using
        Next
        ' The tick must be saved to the database as RIGHT0 = 1.
        Assert.Equal(CByte(1), sBiz.sSpxxMod.sSpxx.GetVVRightByVVId(New libSpxx.dsVVRight, u.Id).VVRIGHT(0).RIGHT0)
    End Sub
#End Region

#Region "contacts"
    <Fact>
    Public Sub CoInfo_AddTheFoundVVUserAsContact_Once()
        Dim sBiz = NewBiz()
        Dim u = AddUser(sBiz)
        Using mc As New MsgBoxCatcher, f = Shown(New frmWH_CoInfo, sBiz)
            ' the find box keeps its width: 查找 comes after it
            Assert.True(CType(Ctl(f, "tsbFind"), ToolStripItem).Bounds.Left >= CType(Ctl(f, "txtKeyword"), ToolStripItem).Bounds.Left + 150)
            Using d As New DialogDriver(Of frmVVFind)(Sub(dlg)
                                                          ' The user is found by mobile number and added from
                                                          ' the find dialog.
                                                          SetText(dlg, "txtFind", u.Mobile)
                                                          Click(Ctl(dlg, "btnFind"))
                                                          Click(Ctl(dlg, "btnAdd"))
                                                      End Sub)
                Click(Ctl(f, "tsbAddVvUser"))
                ' The second add of the same user must be refused with a message, leaving one
                ' contact row.
                Click(Ctl(f, "tsbAddVvUser"))
                Assert.Equal(2, d.Ran)
            End Using
            Assert.True(mc.Has("该联系人已经存在"))
            Dim ds = CType(Ctl(f, "DsVVInfo1"), libSpxx.dsVVInfo)
            Dim rows = ds.VVINFO.Rows.Cast(Of libSpxx.dsVVInfo.VVINFORow).Where(Function(r) r.VV_ID.ToString = u.Id).ToList
            Assert.Single(rows)
            Assert.Equal(u.Mail, rows(0).VV_MAIL)
        End Using
        Dim dsFriend As New libSpxx.dsVVInfo
        ' The contact is stored in the VV_FRIEND group, its only member.
        sBiz.bizFriendGetDsVVInfoByNodeName("VV_FRIEND", dsFriend)
        Assert.Equal(1, dsFriend.VVINFO.Rows.Count)

        ' at the POS, 发送信息 to the contact chosen in the tree opens the talk window with it as recipient
        Using mc As New MsgBoxCatcher, pos = Shown(New frmSP_POS, sBiz)
            Dim tp = CType(Ctl(pos, "tpVV"), TabPage)
            ' Selecting the tab shows the tree.
            CType(tp.Parent, TabControl).SelectedTab = tp
            Application.DoEvents()
            Dim tv = CType(Ctl(pos, "tvVVInfo"), TreeView)
            Dim nodeFriends = tv.Nodes.Find("VV_FRIEND", False)(0)
            tv.SelectedNode = nodeFriends
            ' The group node is selected first, then its first child, the one contact just added.
            tv.SelectedNode = nodeFriends.Nodes(0)
            Dim strTo As String = ""
            Using d As New DialogDriver(Of wclUser.frmVVTalk)(Sub(dlg) strTo = CType(Ctl(dlg, "ddlVVlist"), ToolStripComboBox).Text)
                Click(Ctl(pos, "发送信息MToolStripMenuItem"))
                Assert.Equal(1, d.Ran)
            End Using
            ' The talk window's recipient box holds the contact's id.
            Assert.Equal(u.Id, strTo)
        End Using
    End Sub

    <Fact>
    Public Sub CoInfo_AddASupplier_ThenEditIt()
        Dim sBiz = NewBiz()
        Using mc As New MsgBoxCatcher, f = Shown(New frmWH_CoInfo, sBiz)
            Using d As New DialogDriver(Of frmCoAdd)(Sub(dlg)
                                                         SetText(dlg, "txtVVName", "王五")
                                                         Click(Ctl(dlg, "btnSave"))
                                                         ' Saving without a company name must be refused with
                                                         ' the dialog still open.
                                                         Assert.True(dlg.Visible)
                                                         SetText(dlg, "txtCoName", "日用品批发")
                                                         SetText(dlg, "txtMobile", "13700000000")
                                                         Click(Ctl(dlg, "btnSave"))
                                                     End Sub)
                Click(Ctl(f, "tsbAddCo"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("商户名称不能为空"))
            Dim ds = CType(Ctl(f, "DsVVInfo1"), libSpxx.dsVVInfo)
            Assert.Equal(1, ds.VVINFO.Rows.Count)
            Dim strVVId = ds.VVINFO(0).VV_ID.ToString
            ' Position 0 selects the only contact for btnEdit.
            CType(Ctl(f, "BindingSource1"), BindingSource).Position = 0
            Using d As New DialogDriver(Of frmCoEdit)(Sub(dlg)
                                                          Assert.Equal("日用品批发", CType(Ctl(dlg, "txtCoName"), TextBox).Text)
                                                          SetText(dlg, "txtMobile", "13900000001")
                                                          Click(Ctl(dlg, "btnSave"))
                                                      End Sub)
                Click(Ctl(f, "btnEdit"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.Equal(1, ds.VVINFO.Rows.Count)
            Assert.Equal("13900000001", ds.VVINFO(0).VV_MOBILE)
            ' Same VV_ID after the edit, so the row was updated in place, and a company added this
            ' way is marked as supplier.
            Assert.Equal(strVVId, ds.VVINFO(0).VV_ID.ToString)
            Assert.Equal(CByte(1), ds.VVINFO(0).IS_SUPPLIER)
            ' a contact found by keyword is the one edited
            Using d As New DialogDriver(Of frmCoAdd)(Sub(dlg)
                                                         SetText(dlg, "txtVVName", "赵六")
                                                         SetText(dlg, "txtCoName", "粮油店")
                                                         SetText(dlg, "txtMobile", "13700000002")
                                                         Click(Ctl(dlg, "btnSave"))
                                                     End Sub)
                ' This dialog only adds a second company so the keyword search below has two to
                ' choose from.
                Click(Ctl(f, "tsbAddCo"))
            End Using
            CType(Ctl(f, "txtKeyword"), ToolStripTextBox).Text = "粮油"
            Click(Ctl(f, "tsbFind"))
            ' After the search the list holds only the match, so position 0 is the one edited.
            CType(Ctl(f, "BindingSource1"), BindingSource).Position = 0
            Using d As New DialogDriver(Of frmCoEdit)(Sub(dlg) Assert.Equal("粮油店", CType(Ctl(dlg, "txtCoName"), TextBox).Text))
                Click(Ctl(f, "btnEdit"))
                Assert.Equal(1, d.Ran)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CoInfo_GroupMail_OneMailToEachListedAddress()
        Dim sBiz = NewBiz()
        Dim tag = Guid.NewGuid().ToString("N").Substring(0, 8)
        For Each strName In {"a", "b"}
            Dim ds As New libSpxx.dsVVInfo
            Dim row = ds.VVINFO.NewVVINFORow
            ' Two contacts with mail addresses tagged for this run, so the mail files of this test
            ' can be told apart from others.
            row.VV_ID = sBiz.sSpxxMod.sSpxx.GetVVInfoNewVVID()
            row.VV_NAME = strName
            row.VV_MAIL = strName & tag & "@shop.example"
            row.CO_NAME = ""
            row.IS_SUPPLIER = 0 : row.IS_PRODUCER = 0
            Assert.True(sBiz.sSpxxMod.sSpxx.InsertVVInfoByRow(row) > 0)
        Next
        Using mc As New MsgBoxCatcher, f = Shown(New frmWH_CoInfo, sBiz)
            Dim strHelp As String = ""
            Using d As New DialogDriver(Of frmVVMailTo)(Sub(dlg)
                                                            Assert.Equal(2, CType(Ctl(dlg, "lsbMail"), ListBox).Items.Count)
                                                            SetText(dlg, "txtContent", "新品到货")
                                                            ' Sending without a subject must be refused with a
                                                            ' message; with the subject both mails go out.
                                                            Click(Ctl(dlg, "btnSend"))
                                                            SetText(dlg, "txtSubject", "到货通知")
                                                            Click(Ctl(dlg, "btnSend"))
                                                            ' The status line is read before the driver closes
                                                            ' the dialog.
                                                            strHelp = CType(Ctl(dlg, "tssHelp"), ToolStripStatusLabel).Text
                                                        End Sub)
                Click(Ctl(f, "tsbMail"))
                Assert.Equal(1, d.Ran)
            End Using
            Assert.True(mc.Has("请输入邮件主题"))
            Assert.Contains("成功2封,失败0封", strHelp)
        End Using
        ' Delivery to the SMTP sink can lag, so the files are polled for up to 10 seconds until
        ' both are there.
        Dim deadline = Now.AddSeconds(10)
        Dim files() As String
        Do
            files = WebServers.MailFiles().Where(Function(fn) File.ReadAllText(fn).Contains(tag & "@shop.example")).ToArray
            If files.Length >= 2 OrElse Now > deadline Then Exit Do
            Threading.Thread.Sleep(100)
        Loop
        ' Exactly one mail file per address, none twice.
        Assert.Equal(1, files.Count(Function(fn) File.ReadAllText(fn).Contains("a" & tag & "@shop.example")))
        Assert.Equal(1, files.Count(Function(fn) File.ReadAllText(fn).Contains("b" & tag & "@shop.example")))
    End Sub
#End Region
End Class
