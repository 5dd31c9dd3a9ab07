Imports System.Reflection
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports wclSpxx
Imports Xunit

''' <summary>
''' wclSpxx main window and POS: the screens are built from their designers, .resx and
''' settings, given a business object over a fresh database of the SQL Server stand-in, and driven
''' through their own buttons and handlers; dialogs they open are answered by a timer.
''' </summary>
<Collection("bizSpxx")>
Public Class WclSpxxTests

    ''' <summary>
    ''' Without DeclaredOnly, public members are found across the hierarchy, but non-public ones
    ''' only on the runtime type itself. So M and Run reach controls and handlers that the form
    ''' class declares, with no walk up to base classes as in Member of the system tests.
    ''' </summary>
    Private Const bf As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A business object as after a login: the local database and the VV user 10001.</summary>
    Private Shared Function NewBiz(ByRef strConn As String) As clsTBizSpxx
        ' Makes the business object look as it would after a login: it gets a VV user row and the
        ' TRAINED setting.
        Dim biz = BizTestSetup.NewBiz(strConn)
        Dim ds As New libUser.dsVVUserInfo
        Dim r = ds.VVUSERS.NewVVUSERSRow
        ' DataTable.Rows.Add rejects a row with DBNull in a non-nullable column. Each such column
        ' therefore gets a typed default: "" for strings, Now for dates and 0 for anything else.
        For Each c As DataColumn In ds.VVUSERS.Columns
            If Not c.AllowDBNull Then r(c) = If(c.DataType Is GetType(String), CObj(""), If(c.DataType Is GetType(Date), CObj(Now), CObj(0)))
        Next
        ' The user id is taken from BizTestSetup.VvId, so saved rows carry it. Wholesale checks
        ' this with VV_ID=10001.
        r.VV_ID = CDec(BizTestSetup.VvId)
        ds.VVUSERS.AddVVUSERSRow(r)
        biz.sUserMod.gVvUserInfo = r
        ' Stored for the LocalComputer range before any form is built.
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("TRAINED", "True", libSpxx.clsTCsb.EffectRange.LocalComputer)
        Return biz
    End Function

    ''' <summary>A control, field or WithEvents member of a form, by name.</summary>
    Private Shared Function M(Of T)(o As Object, strName As String) As T
        Dim p = o.GetType.GetProperty(strName, bf)
        If p IsNot Nothing Then Return CType(p.GetValue(o), T)
        Return CType(o.GetType.GetField(strName, bf).GetValue(o), T)
    End Function

    ''' <summary>
    ''' args go to Invoke unchanged, so the caller supplies sender and event arguments itself, as
    ''' Scan does with the form and an Enter key.
    ''' </summary>
    Private Shared Sub Run(o As Object, strName As String, ParamArray args() As Object)
        o.GetType.GetMethod(strName, bf).Invoke(o, args)
    End Sub

    ''' <summary>Runs act; every modal dialog it opens is confirmed (OK button) when its type is in okTypes, else cancelled. Returns the dialog types seen.</summary>
    Private Shared Function Dialogs(act As Action, ParamArray okTypes() As String) As List(Of String)
        ' seen records a form's type on every tick where that form is modal, so one dialog can
        ' appear more than once; tests therefore use Contains.
        Dim seen As New List(Of String)
        ' A WinForms timer ticks on the UI thread, which is also served by a modal dialog's own
        ' message loop. So when act blocks in ShowDialog, the tick still runs, closes the dialog
        ' and lets act return.
        Using tm As New Timer With {.Interval = 200}
            AddHandler tm.Tick, Sub()
                                    ' The forms are copied into a list first, because closing a
                                    ' dialog changes Application.OpenForms during the loop.
                                    ' Non-modal forms, such as the screen under test, are skipped.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If Not f.Modal Then Continue For
                                        seen.Add(f.GetType.Name)
                                        Dim ok = f.Controls.Find("btnOK", True)
                                        ' OK is clicked only when the type name is listed and a
                                        ' control named btnOK exists anywhere inside the form.
                                        ' Otherwise setting DialogResult closes the modal form as
                                        ' a cancel.
                                        If okTypes.Contains(f.GetType.Name) AndAlso ok.Length > 0 Then
                                            CType(ok(0), Button).PerformClick()
                                        Else
                                            f.DialogResult = DialogResult.Cancel
                                        End If
                                    Next
                                End Sub
            tm.Start()
            act()
            ' Pending messages, such as the closing of the last dialog, are processed before the
            ' timer is disposed and stops.
            Application.DoEvents()
        End Using
        Return seen
    End Function

    Private Shared Function NewPos(biz As clsTBizSpxx) As frmSP_POS
        Dim f As New frmSP_POS With {.sBiz = biz}
        ' Showing inside Dialogs cancels any modal form that opens while the POS loads.
        Dialogs(Sub() f.Show())
        ' the function buttons sit on the "||" page of the help panel
        M(Of TabControl)(f, "tcHelp").SelectedIndex = 1
        ' Lets the tab change be processed before a test clicks a button on that page.
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Scan(f As frmSP_POS, strCode As String)
        M(Of TextBox)(f, "txtSpbm").Text = strCode
        ' Simulates a scanner: the code sits in the box and Enter is sent to the key handler with
        ' the form as sender. Dialogs raised by the scan are cancelled.
        Dialogs(Sub() Run(f, "txtSpbm_KeyDown", f, New KeyEventArgs(Keys.Enter)))
    End Sub

    <Fact>
    Public Sub MainWindow_EachEditionShowsItsMenuAndItsFlowItemsOpenScreensAsTabs()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        ' Each edition is paired with the name of the MainMenu field it must install.
        For Each kv In {New KeyValuePair(Of EnumAppType, String)(EnumAppType.sfWssm, "mnuWssm"),
                        New KeyValuePair(Of EnumAppType, String)(EnumAppType.sfNssm, "mnuNssm"),
                        New KeyValuePair(Of EnumAppType, String)(EnumAppType.sfSssmNor, "mnuSssmNor"),
                        New KeyValuePair(Of EnumAppType, String)(EnumAppType.sfSssmVip, "mnuSssmVip"),
                        New KeyValuePair(Of EnumAppType, String)(EnumAppType.sfSssmFre, "mnuSssmFre")}
            ' AppType is set before initMainForm, and Assert.Same then demands that exactly that
            ' menu instance is shown.
            biz.AppType = kv.Key
            Using f As New frmMain
                f.initMainForm(biz)
                Dialogs(Sub() f.Show())
                Assert.Same(M(Of MainMenu)(f, kv.Value), f.Menu)
                If kv.Key = EnumAppType.sfSssmNor Then
                    ' 初级流程 > 第二步:商品信息 of this edition
                    Dim tc = M(Of TabControl)(f, "tcMainForm")
                    Dialogs(Sub() M(Of MenuItem)(f, "MenuItem184").PerformClick())
                    ' the screen keeps its own font, not the main window's
                    Using own As New frmSP_BDJG
                        Assert.Equal(own.Font, tc.SelectedTab.Controls.OfType(Of frmSP_BDJG).Single.Font)
                    End Using
                End If
                ' Hidden before Using disposes it, then the next edition gets a new main window.
                f.Hide()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MainWindow_AfterAScreenClosesItselfTheNextMenuScreenStillOpensAsTab()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        biz.AppType = EnumAppType.sfWssm
        Using f As New frmMain
            f.initMainForm(biz)
            Dialogs(Sub() f.Show())
            Dim tc = M(Of TabControl)(f, "tcMainForm")
            ' The log screen opens as the selected tab, so its close button can be found there.
            Dialogs(Sub() M(Of MenuItem)(f, "MenuItem28").PerformClick()) ' 系统管理 > 操作日志
            Dim btnClose = M(Of Button)(tc.SelectedTab.Controls.OfType(Of frmViewLog).Single, "btnClose")
            ' The window is activated, the button focused and the messages pumped first, so the
            ' click happens as it would on a focused button. The screen then closes itself.
            f.Activate()
            btnClose.Focus()
            Application.DoEvents()
            btnClose.PerformClick()
            Dialogs(Sub() M(Of MenuItem)(f, "MenuItem6").PerformClick()) ' 帮助 > 关于
            ' The next menu screen still ends up in the selected tab, so removing the closed
            ' screen left the tab handling working.
            Assert.True(tc.SelectedTab.Controls.OfType(Of frmAbout).Any)
            f.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub FlowHelpPage_ShowsTheHelpTextOfTheChosenStep()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        ' No forms manager is passed, only a throwaway TabControl. Show creates the handles, so
        ' setting SelectedNode raises the selection events that fill RichTextBox1.
        Using f As New frmHelp_Mid(biz, Nothing, New TabControl)
            f.Show()
            Dim tv = M(Of TreeView)(f, "TreeView")
            ' Find with True searches every level of the tree for the key "HLP_SP_POS" and takes
            ' the first match.
            tv.SelectedNode = tv.Nodes.Find("HLP_SP_POS", True)(0)
            Assert.Contains("POS", M(Of RichTextBox)(f, "RichTextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseQuery_TakesItsLayoutAndTextsFromItsResourcesAndSettings()
        ' Only the constructor runs: no business object is set and the form is not shown, so these
        ' values come from the designer code, its resources and settings. "&T" marks the mnemonic
        ' key.
        Using f As New frmCX_JHXX
            Assert.Equal("进货信息查询统计", f.Text)
            Assert.Equal(DockStyle.Top, M(Of Panel)(f, "Panel1").Dock)
            Assert.Equal("开始日期:", M(Of Label)(f, "Label1").Text)
            Assert.Equal("统计(&T)", M(Of Button)(f, "btnSubmit").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pos_SaleWithHoldAndResumeIsPaidThroughItsButtonsAndSaved()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        BizTestSetup.AddGoods(biz, "99001", "测试商品一", "食品", "12.5")
        BizTestSetup.AddGoods(biz, "99002", "测试商品二", "食品", "3")
        ' A unique temp file acts as the receipt printer, so the shift slip can be read back from
        ' disk.
        Dim strPrn = IO.Path.Combine(IO.Path.GetTempPath(), "printer-" & Guid.NewGuid.ToString("N") & ".txt")
        ' The printer setting is stored for the optHandId range before the POS is built.
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("cbxPrint.Text", strPrn, libSpxx.clsTCsb.EffectRange.optHandId)
        Dim f = NewPos(biz)
        Dim ds = M(Of libSpxx.dsSpxs)(f, "DsSpxs1")
        Scan(f, "99001")
        Scan(f, "99002")
        Assert.Equal(2, ds.POS销售商品.Count)
        ' the sale grid keeps the columns of its table style once Load binds it to the new sale
        Assert.True(M(Of DataGrid)(f, "dgMain").TableStyles("POS销售商品").GridColumnStyles.Contains("商品条码"))
        ' One of each item was scanned: 12.5 + 3 = 15.5 in lblJe.
        Assert.Equal(15.5D, CDec(M(Of Label)(f, "lblJe").Text))
        ' The sale id is kept to check that resuming brings back the same sale and to find the
        ' saved rows.
        Dim strCzid = M(Of Label)(f, "lblCzid").Text

        ' The hold dialog "Keep" is confirmed, which empties the grid. The resume dialog "DisKeep"
        ' is then confirmed, which brings both lines back under the same id.
        Assert.Contains("Keep", Dialogs(Sub() M(Of Button)(f, "btnHang").PerformClick(), "Keep"))
        Assert.Equal(0, ds.POS销售商品.Count)
        Assert.Contains("DisKeep", Dialogs(Sub() M(Of Button)(f, "btnResume").PerformClick(), "DisKeep"))
        Assert.Equal(2, ds.POS销售商品.Count)
        Assert.Equal(strCzid, M(Of Label)(f, "lblCzid").Text)
        ' the resumed sale is open: it is not replaced by a held one
        Assert.DoesNotContain("DisKeep", Dialogs(Sub() M(Of Button)(f, "btnResume").PerformClick()))

        ' Confirming the pay dialog saves the sale and clears the grid. The header must hold 15.5
        ' and there must be two line rows.
        Assert.Contains("frmSP_POS_Pay", Dialogs(Sub() M(Of Button)(f, "btnPay").PerformClick(), "frmSP_POS_Pay"))
        Assert.Equal(0, ds.POS销售商品.Count)
        Assert.Equal(15.5D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from POS销售单 where 操作ID=@id", "@id", strCzid)))
        Assert.Equal(2, CInt(BizTestSetup.Scalar(conn, "select count(*) from POS销售商品 where 销售操作ID=@id", "@id", strCzid)))
        ' the shift slip (交接单) sums today's sales of this VV user and goes to the receipt printer
        M(Of ToolStripMenuItem)(f, "SdToolStripMenuItem").PerformClick()
        ' The slip file is decoded with code page 936 to read its Chinese text.
        Dim strJjd = Text.Encoding.GetEncoding(936).GetString(IO.File.ReadAllBytes(strPrn))
        ' Two items were sold today by this user, totalling 12.5 + 3 = 15.50.
        Assert.Contains("今日销售件数:2", strJjd)
        Assert.Contains("今日销售金额:15.50", strJjd)
        f.Hide()
    End Sub

    <Fact>
    Public Sub Wholesale_SaleOfTwoGoodsStoresItsLines()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        BizTestSetup.AddGoods(biz, "99011", "饼干", "食品", "5")
        BizTestSetup.AddGoods(biz, "99012", "牛奶", "食品", "4.5")
        Using f As New frmSP_SPXS With {.sBiz = biz}
            Dialogs(Sub() f.Show())
            ' an empty sale is not paid
            Assert.Empty(Dialogs(Sub() M(Of Button)(f, "btnSale").PerformClick()))
            ' Quantities go into txtSl before each scan: 4 × 5 = 20 and 2 × 4.5 = 9, so the sale
            ' totals 29.
            For Each x In {Tuple.Create("99011", "4"), Tuple.Create("99012", "2")}
                M(Of TextBox)(f, "txtSl").Text = x.Item2
                M(Of TextBox)(f, "txtSpbm").Text = x.Item1
                ' Here the key handler is accessible, so it is called directly rather than through
                ' Run.
                Dialogs(Sub() f.txtSpbm_KeyDown(f, New KeyEventArgs(Keys.Enter)))
            Next
            ' On this screen lblCzid is a TextBox.
            Dim strCzid = M(Of TextBox)(f, "lblCzid").Text
            Assert.Contains("frmSP_POS_Pay", Dialogs(Sub() M(Of Button)(f, "btnSale").PerformClick(), "frmSP_POS_Pay"))
            Assert.Equal(29D, CDec(BizTestSetup.Scalar(conn, "select 应付金额 from POS销售单 where 操作ID=@id", "@id", strCzid)))
            Assert.Equal(29D, CDec(BizTestSetup.Scalar(conn, "select sum(销售总金额) from POS销售商品 where 销售操作ID=@id and VV_ID=10001", "@id", strCzid)))
        End Using
    End Sub

    <Fact>
    Public Sub Pos_PanelButtonsOpenTheirDialogs()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        Dim f = NewPos(biz)
        ' on an empty sale, edit and delete of the current line do nothing
        Assert.Empty(Dialogs(Sub() M(Of Button)(f, "btnModi").PerformClick()))
        ' btnDel is clicked outside Dialogs; on an empty sale it must not open anything that would
        ' block.
        M(Of Button)(f, "btnDel").PerformClick()
        ' Each button is paired with the type name of the dialog it must open; every dialog is
        ' cancelled.
        For Each kv In {New KeyValuePair(Of String, String)("btnVip", "frmSP_POS_HY"),
                        New KeyValuePair(Of String, String)("btnCount", "frmSP_TJ_POS"),
                        New KeyValuePair(Of String, String)("btnSetup", "Config"),
                        New KeyValuePair(Of String, String)("btnQuery", "frmSP_POS_Qry")}
            Assert.Contains(kv.Value, Dialogs(Sub() M(Of Button)(f, kv.Key).PerformClick()))
        Next
        f.Hide()
    End Sub

    <Fact>
    Public Sub Pos_MemberDialog_OkOnAnUnknownCardKeepsNoEarlierMember()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        ' the POS reuses the dialog: the card box is cleared, the earlier member's id stays
        Using mc As New MsgBoxCatcher, f As New frmSP_POS_HY With {.sBiz = biz, .strHyxxCzid = "8001"}
            f.Show()
            M(Of TextBox)(f, "txtCard").Text = "9999"
            M(Of Button)(f, "btnOk").PerformClick()
            Assert.True(mc.Has("该会员不存在"))
            ' OK on an unknown card must not close the dialog with OK, or the POS would take up
            ' the earlier member.
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub Pos_ChosenLineIsDeletedByKeyAndByMouse_NoResumeDuringASale()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        For Each x In {Tuple.Create("99031", "一号"), Tuple.Create("99032", "二号"), Tuple.Create("99033", "三号")}
            ' Prices are 1, 2 and 1, so removing the second line leaves a total of 2.
            BizTestSetup.AddGoods(biz, x.Item1, x.Item2, "食品", If(x.Item1 = "99032", "2", "1"))
        Next
        Dim f = NewPos(biz)
        Dim ds = M(Of libSpxx.dsSpxs)(f, "DsSpxs1")
        Dim dg = M(Of DataGrid)(f, "dgMain")
        ' Reads the line names in table order after each change.
        Dim names = Function() ds.POS销售商品.Rows.Cast(Of libSpxx.dsSpxs.POS销售商品Row).Select(Function(r) r.商品名称).ToArray
        Scan(f, "99031") : Scan(f, "99032") : Scan(f, "99033")
        ' an open sale is not replaced by a held one
        Dim seen = Dialogs(Sub() M(Of Button)(f, "btnResume").PerformClick())
        ' Resuming during an open sale shows a message box instead of the DisKeep dialog.
        Assert.Contains("MessageBoxForm", seen)
        Assert.DoesNotContain("DisKeep", seen)
        ' Up from the last line chooses line 2; Del removes it
        Run(f, "frmSP_POS_KeyDown", f, New KeyEventArgs(Keys.Up))
        Run(f, "frmSP_POS_KeyDown", f, New KeyEventArgs(Keys.Delete))
        Assert.Equal({"一号", "三号"}, names())
        Assert.Equal(2D, CDec(M(Of Label)(f, "lblJe").Text))
        ' a mouse click on line 2 chooses it and hands the till's keys back to the barcode box
        Dim rc = dg.GetCellBounds(1, 1)
        dg.Focus()
        ' OnMouseUp is protected, so it is reached through Run with NonPublic binding. Focus must
        ' move back to txtSpbm so the next scan goes to the barcode box.
        Run(dg, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, rc.X + 5, rc.Y + 5, 0))
        Assert.True(M(Of TextBox)(f, "txtSpbm").Focused)
        M(Of Button)(f, "btnDel").PerformClick()
        Assert.Equal({"一号"}, names())
        f.Hide()
    End Sub

    <Fact>
    Public Sub Pos_ChosenHelpPanelIsRestored()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        Dim f = NewPos(biz)
        ' f stays open while the second POS is built. f2 must show page 2, so the choice made on f
        ' is restored when f2 loads.
        M(Of TabControl)(f, "tcHelp").SelectedIndex = 2
        Dim f2 As New frmSP_POS With {.sBiz = biz}
        Dialogs(Sub() f2.Show())
        Assert.Equal(2, M(Of TabControl)(f2, "tcHelp").SelectedIndex)
        f.Hide() : f2.Hide()
    End Sub

    <Fact>
    Public Sub Members_NavigatorAddButtonOpensTheAddMemberDialog()
        Dim conn As String = ""
        Dim biz = NewBiz(conn)
        Using f As New frmHY_HYXX With {.sBiz = biz}
            Dialogs(Sub() f.Show())
            ' The navigator's add button opens frmHY_HYXX_ADD as a modal dialog, which Dialogs
            ' cancels.
            Assert.Contains("frmHY_HYXX_ADD", Dialogs(Sub() M(Of ToolStripButton)(f, "BindingNavigatorAddNewItem").PerformClick()))
        End Using
    End Sub
End Class
