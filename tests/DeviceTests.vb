Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports wclSpxx
Imports Xunit

''' <summary>
''' Devices and outside hosts reached by jobs: the LED customer display (stand-in stubs/api_com,
''' which appends what the display receives to $API_COM_LOG), the receipt printer and cash drawer (the
''' port setting names a file), the POS's ad panes and hotkey, and the update download from a local
''' HTTP folder. The screens are set through the options screen Config as a user sets them.
''' </summary>
<Collection("bizSpxx")>
Public Class DeviceTests

    Private Const bf As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A business object as after a login (VV user 10001) on a fresh local database; the display log is a new file.</summary>
    Private Shared Function NewBiz(ByRef strLedLog As String) As clsTBizSpxx
        Dim strConn As String = ""
        Dim biz = BizTestSetup.NewBiz(strConn)
        Dim ds As New libUser.dsVVUserInfo
        Dim r = ds.VVUSERS.NewVVUSERSRow
        For Each c As DataColumn In ds.VVUSERS.Columns
            If Not c.AllowDBNull Then r(c) = If(c.DataType Is GetType(String), CObj(""), If(c.DataType Is GetType(Date), CObj(Now), CObj(0)))
        Next
        r.VV_ID = CDec(BizTestSetup.VvId)
        ds.VVUSERS.AddVVUSERSRow(r)
        biz.sUserMod.gVvUserInfo = r
        biz.sSpxxMod.sCsb.InsertGlobalParaMemo("TRAINED", "True", libSpxx.clsTCsb.EffectRange.LocalComputer)
        ' Mono loads the display stand-in (build.sh builds it) from beside libSpxx.dll, which xunit shadow-copies
        Dim strSo = Path.Combine(Path.GetDirectoryName(GetType(libSpxx.clsTLED).Assembly.Location), "libapi_com.so")
        If Not File.Exists(strSo) Then File.Copy(Path.Combine(TestServers.RepoRoot, "stubs", "api_com", "bin", "libapi_com.so"), strSo)
        strLedLog = Path.Combine(Path.GetTempPath(), "api_com-" & Guid.NewGuid.ToString("N") & ".log")
        Environment.SetEnvironmentVariable("API_COM_LOG", strLedLog)
        Return biz
    End Function

    Private Shared Function M(Of T)(o As Object, strName As String) As T
        Dim p = o.GetType.GetProperty(strName, bf)
        If p IsNot Nothing Then Return CType(p.GetValue(o), T)
        Return CType(o.GetType.GetField(strName, bf).GetValue(o), T)
    End Function

    ''' <summary>Runs act; each modal dialog it opens gets its handler (by type name) run, then closed; message boxes are closed.</summary>
    Private Shared Sub Dialogs(act As Action, Optional handlers As Dictionary(Of String, Action(Of Form)) = Nothing)
        Using tm As New Timer With {.Interval = 100}
            AddHandler tm.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If Not f.Visible OrElse Not (f.Modal OrElse f.GetType.Name.Contains("MessageBox")) Then Continue For
                                        tm.Stop()
                                        If handlers IsNot Nothing AndAlso handlers.ContainsKey(f.GetType.Name) Then handlers(f.GetType.Name)(f)
                                        If f.Visible Then f.Close()
                                        tm.Start()
                                        Exit For
                                    Next
                                End Sub
            tm.Start()
            act()
            Application.DoEvents()
        End Using
    End Sub

    Private Shared Function NewPos(biz As clsTBizSpxx) As frmSP_POS
        Dim f As New frmSP_POS With {.sBiz = biz}
        Dialogs(Sub() f.Show())
        ' the function buttons sit on the "||" page of the help panel
        M(Of TabControl)(f, "tcHelp").SelectedIndex = 1
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The POS's 设置 button: the options screen is filled by set and saved (保存), then left.</summary>
    Private Shared Sub SetUp(pos As frmSP_POS, [set] As Action(Of Config))
        Dialogs(Sub() M(Of Button)(pos, "btnSetup").PerformClick(),
                New Dictionary(Of String, Action(Of Form)) From {{"Config", Sub(f)
                                                                             [set](CType(f, Config))
                                                                             M(Of Button)(f, "btnOK").PerformClick()
                                                                         End Sub}})
    End Sub

    ''' <summary>Scans the codes and pays with the pay dialog's default print type.</summary>
    Private Shared Sub Sell(pos As frmSP_POS, ParamArray codes() As String)
        For Each s In codes
            M(Of TextBox)(pos, "txtSpbm").Text = s
            Dialogs(Sub() pos.GetType.GetMethod("txtSpbm_KeyDown", bf).Invoke(pos, New Object() {pos, New KeyEventArgs(Keys.Enter)}))
        Next
        Dialogs(Sub() M(Of Button)(pos, "btnPay").PerformClick(),
                New Dictionary(Of String, Action(Of Form)) From {{"frmSP_POS_Pay", Sub(f) M(Of Button)(f, "btnOK").PerformClick()}})
    End Sub

    <Fact>
    Public Sub Config_LedTest_ShowsTheTestPriceOnTheDisplay()
        Dim strLog As String = ""
        Dim biz = NewBiz(strLog)
        Using f As New Config With {.sBiz = biz}
            f.Show()
            M(Of CheckBox)(f, "cbkShowLED").Checked = True
            M(Of ComboBox)(f, "cbxScreen").Text = "COM1"
            M(Of Button)(f, "btnOK").PerformClick()
        End Using
        ' the test button is offered when the dialog opens with the display on
        Using f As New Config With {.sBiz = biz}
            f.Show()
            Dialogs(Sub() M(Of Button)(f, "btnTestLed").PerformClick())
        End Using
        Assert.Equal({"INIT COM1 2400", "SEND <0C>", "SEND <1B>QA99.99<0D>", "RESET"}, File.ReadAllLines(strLog))
    End Sub

    <Fact>
    Public Sub Pos_SaleWithTheDisplayOn_ShowsEachPriceAndTheTotal()
        Dim strLog As String = ""
        Dim biz = NewBiz(strLog)
        BizTestSetup.AddGoods(biz, "99011", "测试面包", "食品", "12.5")
        BizTestSetup.AddGoods(biz, "99012", "测试牛奶", "食品", "3")
        Dim pos = NewPos(biz)
        SetUp(pos, Sub(f)
                       M(Of CheckBox)(f, "cbkShowLED").Checked = True
                       M(Of ComboBox)(f, "cbxScreen").Text = "COM1"
                   End Sub)
        Sell(pos, "99011", "99012")
        pos.Hide()
        Dim strShown = File.ReadAllText(strLog)
        Assert.StartsWith("INIT COM1 2400", strShown)
        Assert.Contains("<1B>QA12.50<0D>" & vbLf & "SEND <1B>s1", strShown)
        Assert.Contains("<1B>QA3.00<0D>" & vbLf & "SEND <1B>s1", strShown)
        Assert.Contains("<1B>QA15.50<0D>" & vbLf & "SEND <1B>s2", strShown)
    End Sub

    <Fact>
    Public Sub Pos_DrawerKeyAndPaidSale_WriteTheDrawerCodeAndTheReceiptToThePrinterPort()
        Dim strLog As String = ""
        Dim biz = NewBiz(strLog)
        BizTestSetup.AddGoods(biz, "99021", "测试毛巾", "日用", "9")
        Dim strPrn = Path.Combine(Path.GetTempPath(), "printer-" & Guid.NewGuid.ToString("N") & ".txt")
        Dim pos = NewPos(biz)
        SetUp(pos, Sub(f)
                       M(Of ComboBox)(f, "cbxPrint").Text = strPrn
                       M(Of CheckBox)(f, "cbkOpenBox").Checked = True
                       M(Of ComboBox)(f, "cbxPrintType").Text = "打印小票"
                       M(Of TextBox)(f, "txtPosPrnTitle").Text = "测试小店"
                       M(Of TextBox)(f, "txtPosPrnTail").Text = "谢谢光临"
                   End Sub)
        Dim kick = New Byte() {27, 112, 0, 25, 250}
        pos.GetType.GetMethod("frmSP_POS_KeyDown", bf).Invoke(pos, New Object() {pos, New KeyEventArgs(Keys.Subtract)})
        Assert.Equal(kick, File.ReadAllBytes(strPrn))
        Sell(pos, "99021")
        pos.Hide()
        Dim b = File.ReadAllBytes(strPrn)
        Assert.Equal(kick, b.Skip(5).Take(5).ToArray)
        Dim strReceipt = Text.Encoding.GetEncoding(936).GetString(b.Skip(10).ToArray)
        Assert.Contains("测试小店", strReceipt)
        Assert.Contains("99021  测试毛巾", strReceipt)
        Assert.Contains("实收总额:9.00", strReceipt)
        Assert.Contains("谢谢光临", strReceipt)
    End Sub

    <Fact>
    Public Sub Pos_Loads_WithBothAdPanesAndNoHotkeyError()
        Dim strLog As String = ""
        Dim biz = NewBiz(strLog)
        Dim strTrace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "trace.log")
        Dim iBefore = If(File.Exists(strTrace), File.ReadAllText(strTrace).Length, 0)
        Dim pos = NewPos(biz)
        Dim strAfter = If(File.Exists(strTrace), File.ReadAllText(strTrace), "")
        pos.Hide()
        ' an error of the load steps (ads, hotkey) is traced with the load in its stack
        Dim strNew = strAfter.Substring(Math.Min(iBefore, strAfter.Length))
        Assert.DoesNotContain("frmSP_POS_Load", strNew)
        Assert.DoesNotContain("bizAdsSetAdsense", strNew)
        ' Mono's WebBrowser renders nothing: the placeholder page is set without an error
        For Each s In {"WebBrowser1", "WebBrowser2"}
            Assert.Same(pos, M(Of WebBrowser)(pos, s).FindForm)
        Next
    End Sub

    <Fact>
    Public Sub Update_FetchesTheNewerVersionListAndItsFilesFromTheUpdateFolder()
        Dim strRoot = Path.Combine(Path.GetTempPath(), "upd-" & Guid.NewGuid.ToString("N"))
        Dim strWork = Path.Combine(strRoot, "work")
        Directory.CreateDirectory(Path.Combine(strRoot, "down", "WIS"))
        Directory.CreateDirectory(strWork)
        File.WriteAllText(Path.Combine(strRoot, "down", "WIS", "POSVER.TXT"), "20261215" & vbCrLf & "SPOS.TXT" & vbCrLf)
        File.WriteAllText(Path.Combine(strWork, "LOCALVER.TXT"), "20200101" & vbCrLf)
        Dim t As New Sockets.TcpListener(IPAddress.Loopback, 0)
        t.Start()
        Dim iPort = CType(t.LocalEndpoint, IPEndPoint).Port
        t.Stop()
        Dim http As New HttpListener
        http.Prefixes.Add("http://127.0.0.1:" & iPort & "/down/")
        http.Start()
        Dim asked As New List(Of String)
        Dim th As New Threading.Thread(Sub()
                                           While http.IsListening
                                               Try
                                                   Dim ctx = http.GetContext()
                                                   asked.Add(ctx.Request.Url.AbsolutePath)
                                                   Dim strFile = Path.Combine(strRoot, ctx.Request.Url.AbsolutePath.TrimStart("/"c))
                                                   If File.Exists(strFile) Then
                                                       Dim b = File.ReadAllBytes(strFile)
                                                       ctx.Response.OutputStream.Write(b, 0, b.Length)
                                                   Else
                                                       ctx.Response.StatusCode = 404
                                                   End If
                                                   ctx.Response.Close()
                                               Catch ex As Exception
                                               End Try
                                           End While
                                       End Sub) With {.IsBackground = True}
        th.Start()
        ' the update folder setting (libUser My.Settings.UpdateDownUrl) points at this server
        Dim tSet = GetType(libUser.clsTUpdate).Assembly.GetType("libUser.My.MySettings")
        Dim oSet = tSet.GetProperty("Default").GetValue(Nothing)
        Dim pItem = tSet.GetProperty("Item", {GetType(String)})
        Dim strOld = pItem.GetValue(oSet, {"UpdateDownUrl"})
        Dim strCwd = Directory.GetCurrentDirectory()
        Try
            pItem.SetValue(oSet, "http://127.0.0.1:" & iPort & "/down/", {"UpdateDownUrl"})
            Directory.SetCurrentDirectory(strWork)
            Dim upd As New libUser.clsTUpdate
            ' a listed file that fails to download keeps the old version, so it is fetched next time
            upd.UpdateFile()
            Assert.Equal("20200101", File.ReadAllLines(Path.Combine(strWork, "LOCALVER.TXT"))(0))
            File.WriteAllText(Path.Combine(strRoot, "down", "SPOS.TXT"), "新版本")
            upd.UpdateFile()
            Assert.Equal("新版本", File.ReadAllText(Path.Combine(strWork, "SPOS.TXT")))
            Assert.Equal("20261215", File.ReadAllLines(Path.Combine(strWork, "LOCALVER.TXT"))(0))
            ' the same version again: only the list is fetched
            asked.Clear()
            upd.UpdateFile()
            Assert.Equal({"/down/WIS/POSVER.TXT"}, asked)
        Finally
            Directory.SetCurrentDirectory(strCwd)
            pItem.SetValue(oSet, strOld, {"UpdateDownUrl"})
            http.Close()
        End Try
    End Sub
End Class
