' Main window of the sales application. It fills its status-bar panels from a clsTBizSpxx object,
' picks one of several main menus according to the edition in AppType, and sends the many menu and
' toolbar clicks to matching methods on a clsTForms helper, which opens work screens in the
' tcMainForm tab control. initMainForm must run before the form loads, because the Load handler
' calls actRefresh, which reads sBiz and sForm through CheckSoftReg, ShowMenuAndToolBars,
' actXt_Help_Flow and ShowTrainForm. The registration state in AppInfo.iSoftReg and stored global
' parameters decide which menu items and toolbars are visible or enabled. Closing asks for
' confirmation and, for the Sssm editions, offers a backup once.
Imports bizSpxx
Imports bizSpxx.pub
Imports libSpxx
Imports PCLASS_B001
Imports PCLASS_B001.pub
Imports libGSpxx
Imports rptSpxx
Imports libUser
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Business object read by nearly every member; it is assigned only in initMainForm, so the
    ''' other members assume it is already set.
    ''' </summary>
    Private sBiz As clsTBizSpxx
    ''' <summary>
    ''' Built in initMainForm over tcMainForm; every action handler below delegates to it, so a
    ''' click before initMainForm runs has no helper to call.
    ''' </summary>
    Private sForm As clsTForms

    ''' <summary>
    ''' Each edition has its own MainMenu holding its own copy of the low, mid and high flow groups,
    ''' and ShowMenuAndToolBars switches all copies together, so the same groups show whichever menu
    ''' is current.
    ''' </summary>
    Friend WithEvents mnuSssmNor As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSssmNorFlowLow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSssmNorFlowMid As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSssmNorFlowHigh As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSssmVip As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSssmVipFlowLow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSssmVipFlowMid As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSssmVipFlowHigh As System.Windows.Forms.MenuItem
    Friend WithEvents tsFlowHigh As System.Windows.Forms.ToolStrip
    Friend WithEvents tcMainForm As System.Windows.Forms.TabControl
    Friend WithEvents mnuWssmFlowMid As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWssmFlowHigh As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWssmFlowLow As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Sets Me.Menu from sBiz.AppType. For Cssm, Rssm, Unknow and any other value no branch assigns
    ''' a menu, so Me.Menu stays as it was. The branch reads the sBiz field, so sBiz must be
    ''' assigned before this runs.
    ''' </summary>
    Private Sub ShowMainMenu(ByVal sBizIn As clsTBizSpxx)
        Select Case sBiz.AppType
            Case EnumAppType.sfNssm
                Me.Menu = Me.mnuNssm
            Case EnumAppType.sfWssm
                Me.Menu = Me.mnuWssm
            Case EnumAppType.sfSssmNor
                Me.Menu = Me.mnuSssmNor
            Case EnumAppType.sfSssmVip
                Me.Menu = Me.mnuSssmVip
            Case EnumAppType.sfSssmFre
                Me.Menu = Me.mnuSssmFre
            Case EnumAppType.sfCssm
            Case EnumAppType.sfRssm
            Case EnumAppType.sfUnknow
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' The free edition skips the lock loop. For the others, a negative iSoftReg disables the
    ''' direct sub-items of every top menu except system management, window and help. Deeper items
    ''' are untouched and nothing is re-enabled here. The lock loop is skipped while Me.Menu is not set.
    ''' </summary>
    Private Sub showMainMenuRight()
        If sBiz.AppType <> EnumAppType.sfSssmFre AndAlso Me.Menu IsNot Nothing Then
            For Each menuSub As System.Windows.Forms.MenuItem In Me.Menu.MenuItems
                ' Menus are matched on part of their caption text, so editing one of these
                ' captions changes which top menus are exempt from the lock. Or evaluates all
                ' three Contains calls every time.
                If menuSub.Text.Contains("系统管理") Or _
                    menuSub.Text.Contains("窗口") Or _
                    menuSub.Text.Contains("帮助") Then
                    'no effense
                Else
                    If sBiz.AppInfo.iSoftReg < 0 Then
                        ' Only the immediate children are disabled, so the top-level item still
                        ' drops open but none of its commands can be chosen.
                        For Each menuSubSub As System.Windows.Forms.MenuItem In menuSub.MenuItems
                            menuSubSub.Enabled = False
                        Next
                    End If
                End If
            Next
        End If
        ' Only iSoftReg = 1 hides the registration button and enables the tsFlowHigh toolbar. Any
        ' other value, including 0 and negatives, shows the button and disables that toolbar. This
        ' part runs for every edition, the free one included.
        If sBiz.AppInfo.iSoftReg = 1 Then
            Me.tsbSoftReg.Visible = False
            Me.tsFlowHigh.Enabled = True
        Else
            Me.tsbSoftReg.Visible = True
            Me.tsFlowHigh.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Called by the owner before the form is shown. It stores sBizIn, fills the status panels,
    ''' selects the edition menu, builds sForm over tcMainForm and sizes the window to the primary
    ''' screen. sBiz must be assigned before ShowMainMenu, and sForm must exist before Load triggers
    ''' actRefresh.
    ''' </summary>
    Public Sub initMainForm(ByVal sBizIn As clsTBizSpxx)
        sBiz = sBizIn
        sbpUser.Text = "VV号:" & sBiz.sUserMod.gVvUserInfo.VV_ID
        sbpProduct.Text = sBiz.AppInfo.sAppName & sBiz.AppInfo.sVerType & sBiz.AppInfo.strProductVer
        sbpStatus.Text = "状态:正常"
        sbpServer.Text = sBiz.AppInfo.strDbType
        Me.Text = sBiz.AppInfo.strAppName
        ' The online or offline text is chosen from IsDbReady once, at this point; nothing in this
        ' class updates it later.
        If sBiz.IsDbReady Then
            sbpNet.Text = "网络在线"
        Else
            sbpNet.Text = "网络离线"
        End If

        Me.ShowMainMenu(sBizIn)
        ' sForm gets the tab control so the screens it opens are hosted as tab pages; the
        ' RemoveTab and tab mouse handlers below manage those pages.
        sForm = New clsTForms(sBiz, Me.tcMainForm)
        sbpTime.Text = "登陆:" & Now.ToString
        Me.Left = 0
        Me.Top = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        ' The window is 28 pixels shorter than the screen. For example, on a screen 1080 pixels
        ' high the form is 1052 pixels high and starts at the top-left corner.
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 28

    End Sub
    ''' <summary>
    ''' Set once the user accepts the backup offer in ShowBackup. While it is True, ShowBackup skips
    ''' its prompt, so a second close attempt goes ahead without asking again.
    ''' </summary>
    Private bHadBackup As Boolean
    ''' <summary>
    ''' The free edition skips the check, so the title set in initMainForm stays. For other editions
    ''' the check result replaces the window title and can open the registration screen through
    ''' actReg_Soft_Reg, which receives the original sender and arguments.
    ''' </summary>
    Private Sub CheckSoftReg(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sSoftReg As clsTResult.rltSoftReg = Nothing
        If sBiz.AppType <> EnumAppType.sfSssmFre Then
            sSoftReg = sBiz.bizSoftRegCheckSsmReg()
            Me.Text = sSoftReg.strFormText
            If sSoftReg.bShowRegForm Then
                actReg_Soft_Reg(sender, e)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Attaches the given form as an MDI child of this window and then shows it. It opens inside
    ''' this window and is arranged by the LayoutMdi commands below.
    ''' </summary>
    Private Sub ShowForm(ByVal MDIChildForm As Form)
        With MDIChildForm
            ' should use this code while this form is a MDI Child   
            .MdiParent = Me
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' The trace call is wrapped so that a failure, for example missing user info, is only logged
    ''' and does not stop the exit. Me.Close still raises FormClosing, so the confirmation and
    ''' backup prompts still apply.
    ''' </summary>
    Private Sub actXt_Help_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click, MenuItem7.Click, MenuItem145.Click, MenuItem181.Click, MenuItem254.Click, MenuItem337.Click
        Try
            clsTTrace.TraceInformation("退出系统", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try

        Me.Close()
    End Sub

    ''' <summary>
    ''' Each edition's menu has its own copy of a command, so one handler lists the matching item
    ''' from every menu. Delegating to sForm keeps the behaviour in one place; the handlers below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub actXt_DB_Backup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem165.Click, MenuItem319.Click, MenuItem237.Click
        sForm.actXt_DB_Backup(sender, e)
    End Sub

    Private Sub actXt_DB_Restore(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem166.Click, MenuItem320.Click, MenuItem238.Click
        sForm.actXt_DB_Restore(sender, e)
    End Sub

    Private Sub actXt_DB_Csb(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem163.Click, MenuItem317.Click, MenuItem235.Click, MenuItem9.Click, MenuItem126.Click
        sForm.actXt_DB_Csb(sender, e)
    End Sub

    Private Sub actXt_DB_ViewLog(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem162.Click, MenuItem125.Click, MenuItem234.Click, MenuItem316.Click, MenuItem28.Click
        sForm.actXt_DB_ViewLog(sender, e)
    End Sub

    Private Sub actXt_Help_About(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem180.Click, MenuItem253.Click, MenuItem144.Click, MenuItem336.Click, MenuItem6.Click
        sForm.actXt_Help_About(sender, e)
    End Sub

    Private Sub actXt_Dealdata(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem33.Click, MenuItem239.Click, MenuItem167.Click, MenuItem321.Click, MenuItem130.Click
        sForm.actXt_Dealdata(sender, e)
    End Sub

    Private Sub actXt_Config_Splc(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem231.Click, MenuItem313.Click, MenuItem14.Click, MenuItem123.Click
        sForm.actXt_Config_Splc(sender, e)
    End Sub

    Private Sub actXt_Help_Flow(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem250.Click, mnuFlowHelp.Click, MenuItem141.Click, MenuItem333.Click
        sForm.actXt_Help_Flow(sender, e)
    End Sub

    Private Sub actXt_Db_InitDb(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem44.Click, MenuItem43.Click, MenuItem42.Click, MenuItem35.Click
        sForm.actXt_DB_InitDb(sender, e)
    End Sub

    ''' <summary>
    ''' The same command can appear in several places in one menu and on a toolbar button as well;
    ''' every item listed here opens the same screen through sForm.
    ''' </summary>
    Private Sub actSp_Spxx_Pos(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem155.Click, MenuItem286.Click, MenuItem211.Click, MenuItem148.Click, MenuItem95.Click, MenuItem46.Click, MenuItem23.Click, ToolStripButton39.Click, MenuItem17.Click, MenuItem350.Click, MenuItem38.Click, MenuItem185.Click, MenuItem258.Click, MenuItem192.Click, MenuItem265.Click
        sForm.actSp_Spxx_Pos(sender, e)
    End Sub

    Private Sub actSp_Spxx_PosTh(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem96.Click, MenuItem212.Click, MenuItem287.Click, ToolStripButton44.Click, MenuItem351.Click
        sForm.actSp_Spxx_PosTh(sender, e)
    End Sub

    Private Sub actSp_Jhxx_Jh(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem154.Click, MenuItem90.Click, MenuItem45.Click, MenuItem206.Click, MenuItem281.Click, ToolStripButton38.Click, MenuItem16.Click, MenuItem345.Click, MenuItem191.Click, MenuItem264.Click
        sForm.actSp_Jhxx_Jh(sender, e)
    End Sub
    Private Sub actCx_Spxx_Spxs(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem69.Click, MenuItem223.Click, MenuItem289.Click, MenuItem304.Click, ToolStripButton42.Click, MenuItem25.Click, MenuItem368.Click, MenuItem39.Click, MenuItem196.Click, MenuItem269.Click
        sForm.actCx_Spxx_Spxs(sender, e)
    End Sub
    Private Sub actCx_Kcxx_Kccx(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem77.Click, MenuItem224.Click, ToolStripButton43.Click, MenuItem26.Click, MenuItem369.Click, MenuItem197.Click, MenuItem270.Click
        sForm.actCx_Kcxx_Kccx(sender, e)
    End Sub

    Private Sub actSp_Spxx_Add(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem152.Click, MenuItem201.Click, MenuItem83.Click, MenuItem40.Click, MenuItem274.Click, ToolStripButton36.Click, MenuItem13.Click, MenuItem340.Click, MenuItem189.Click, MenuItem262.Click
        sForm.actSp_Spxx_Add(sender, e)
    End Sub
    Private Sub actSp_Spxx_bdjg(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem153.Click, MenuItem147.Click, MenuItem84.Click, MenuItem41.Click, MenuItem22.Click, MenuItem202.Click, MenuItem275.Click, ToolStripButton37.Click, MenuItem15.Click, MenuItem37.Click, MenuItem341.Click, MenuItem184.Click, MenuItem257.Click, MenuItem190.Click, MenuItem263.Click
        sForm.actSp_Spxx_bdjg(sender, e)
    End Sub

    Private Sub actSp_Kcxx_Bsby(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem156.Click, MenuItem105.Click, MenuItem295.Click, MenuItem47.Click, MenuItem215.Click, ToolStripButton40.Click, MenuItem18.Click, MenuItem357.Click, MenuItem193.Click, MenuItem266.Click
        sForm.actSp_Kcxx_Bsby(sender, e)
    End Sub
    Private Sub actSp_Pdxx_Mobile(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem296.Click, MenuItem106.Click, MenuItem216.Click, ToolStripButton45.Click
        sForm.actSp_Pdxx_Mobile(sender, e)
    End Sub
    Private Sub actSp_Pdxx_Pd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem297.Click, MenuItem217.Click, ToolStripButton46.Click, MenuItem358.Click, MenuItem107.Click
        sForm.actSp_Pdxx_Pd(sender, e)
    End Sub
    ''' <summary>
    ''' Items for returns are routed to the _v2 method on sForm, whose name differs from this
    ''' handler's.
    ''' </summary>
    Private Sub actSp_Jhxx_th(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem207.Click, MenuItem91.Click, MenuItem282.Click, MenuItem346.Click
        sForm.actSp_Jhxx_th_v2(sender, e)
    End Sub

    Private Sub actSp_Spxs(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem98.Click, MenuItem213.Click, MenuItem353.Click
        sForm.actSp_Spxs(sender, e)
    End Sub
    Private Sub actSp_Spxx_Spxz(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem27.Click, MenuItem151.Click, MenuItem273.Click, MenuItem200.Click, MenuItem49.Click, MenuItem146.Click, MenuItem82.Click, MenuItem19.Click, MenuItem3.Click, ToolStripButton24.Click, MenuItem183.Click, MenuItem256.Click, MenuItem188.Click, MenuItem261.Click
        sForm.actSp_Spxx_Spxz(sender, e)
    End Sub


    Private Sub actHy_Hyxx(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem110.Click, MenuItem364.Click, MenuItem300.Click, MenuItem219.Click
        sForm.actHy_Hyxx(sender, e)
    End Sub

    Private Sub actHy_Jfdh(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem111.Click, MenuItem365.Click, MenuItem301.Click, MenuItem220.Click
        sForm.actHy_Jfdh(sender, e)
    End Sub

    Private Sub actTj_Xsxx_Day(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem372.Click, MenuItem118.Click, MenuItem12.Click, MenuItem226.Click, MenuItem149.Click, MenuItem159.Click, MenuItem308.Click, MenuItem186.Click, MenuItem259.Click
        sForm.actTj_Xsxx_Day(sender, e)
    End Sub
    Private Sub actTj_Xslr_Day(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem119.Click, MenuItem227.Click, MenuItem373.Click, ToolStripButton20.Click, MenuItem309.Click
        sForm.actTj_Xslr_Day(sender, e)
    End Sub
    Private Sub actTj_Kcxx_Day(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem120.Click, MenuItem310.Click, MenuItem374.Click, MenuItem115.Click, MenuItem158.Click, MenuItem160.Click, MenuItem228.Click, MenuItem305.Click
        sForm.actTj_Kcxx_Day(sender, e)
    End Sub
    Private Sub actTj_Xsxx_Top(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem121.Click, MenuItem114.Click, MenuItem229.Click, MenuItem311.Click, MenuItem375.Click
        sForm.actTj_Xsxx_Top(sender, e)
    End Sub

    Private Sub actCx_Kcxx_Kcyj(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem108.Click, MenuItem298.Click, MenuItem359.Click
        sForm.actCx_Kcxx_Kcyj(sender, e)
    End Sub
    Private Sub actCx_Jhxx_Jhdcx(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem116.Click, MenuItem306.Click, MenuItem370.Click
        sForm.actCx_Jhxx_Jhdcx(sender, e)
    End Sub
    Private Sub actCx_Jhxx_Jhcx(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem113.Click, MenuItem303.Click, MenuItem222.Click, MenuItem68.Click, ToolStripButton41.Click, MenuItem21.Click, MenuItem367.Click, MenuItem195.Click, MenuItem268.Click
        sForm.actCx_Jhxx_Jhcx(sender, e)
    End Sub

    Private Sub actDMail_Send(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem87.Click, MenuItem203.Click, MenuItem278.Click
        sForm.actDMail_Send(sender, e)
    End Sub

    Private Sub actDMail_Get(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem88.Click, MenuItem204.Click, MenuItem279.Click
        sForm.actDMail_Get(sender, e)
    End Sub

    Private Sub actDMail_Get_Sale(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem92.Click, MenuItem208.Click, MenuItem347.Click, MenuItem283.Click
        sForm.actDMail_Get_Sale(sender, e)
    End Sub

    ''' <summary>
    ''' LayoutMdi arranges only this window's MDI child forms, such as those opened through
    ''' ShowForm.
    ''' </summary>
    Private Sub actForm_Cascade(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem174.Click, MenuItem328.Click, MenuItem29.Click, MenuItem136.Click, MenuItem245.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub actForm_Arrange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem175.Click, MenuItem30.Click, MenuItem329.Click, MenuItem137.Click, MenuItem246.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub actForm_TileHor(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem176.Click, MenuItem330.Click, MenuItem31.Click, MenuItem138.Click, MenuItem247.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub actForm_TileVer(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem177.Click, MenuItem331.Click, MenuItem32.Click, MenuItem139.Click, MenuItem248.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub actVV_User_Qry(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem171.Click, MenuItem251.Click, MenuItem334.Click, tsbMyHelp.Click, MenuItem36.Click, MenuItem179.Click, MenuItem142.Click
        sForm.actVV_User_Qry(sender, e)
    End Sub

    Private Sub actVV_User_PwdChg(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem172.Click, MenuItem243.Click, MenuItem326.Click, MenuItem134.Click, MenuItem61.Click
        sForm.actVV_User_PwdChg(sender, e)
    End Sub

    Private Sub actVV_User_Right(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem232.Click, MenuItem314.Click, MenuItem75.Click, nmuRight.Click
        sForm.actVV_User_Right(sender, e)
    End Sub

    Private Sub actVV_User_CoInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem277.Click, MenuItem342.Click, MenuItem86.Click, ToolStripButton21.Click
        sForm.actVV_User_CoInfo(sender, e)
    End Sub

    Private Sub actVV_User_MyInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem169.Click, MenuItem241.Click, MenuItem60.Click, MenuItem323.Click, MenuItem132.Click
        sForm.actVV_User_MyInfo(sender, e)
    End Sub
    Private Sub actVV_User_SendSms(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        sForm.actVV_User_SendSms(sender, e)
    End Sub

    Private Sub actReg_Soft_Reg(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSoftReg.Click, MenuItem335.Click, MenuItem252.Click, MenuItem324.Click, MenuItem2.Click, MenuItem143.Click, MenuItem50.Click, MenuItem51.Click
        sForm.actReg_Soft_Reg(sender, e)
    End Sub

    ''' <summary>
    ''' A positive iReturn from the download means an update was applied and the user is told to log
    ''' in again. Zero or a negative value means the current version is kept. Any exception is
    ''' caught here, and no message is shown for it.
    ''' </summary>
    Private Sub actUpdateSoft(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim rltDownLoadFile As clsTResult.rltDownFile = Nothing
            rltDownLoadFile = sBiz.bizDownUpdateByCAB()
            If rltDownLoadFile.iReturn > 0 Then
                MsgBox("已经更新至最新版本,请重新登陆生效", MsgBoxStyle.OkOnly, "提示")
            Else
                MsgBox("当前版本已经是最新版本,请以后更新", MsgBoxStyle.OkOnly, "提示")
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Returns True only for the Sssm editions when the user agrees to back up. In that case the
    ''' backup runs, bHadBackup is set, and the caller cancels this close. Once bHadBackup is True
    ''' the Select is skipped and the function returns its default False, so the next close
    ''' proceeds.
    ''' </summary>
    Private Function ShowBackup(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) As Boolean
        If bHadBackup = False Then
            Select Case sBiz.AppType
                Case EnumAppType.sfCssm, EnumAppType.sfWssm
                    Return False
                Case EnumAppType.sfNssm, EnumAppType.sfRssm, EnumAppType.sfUnknow
                    Return False
                Case EnumAppType.sfSssmFre, EnumAppType.sfSssmNor, EnumAppType.sfSssmVip
                    If MsgBox("需要备份吗?", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                        sForm.actXt_DB_Backup(sender, e)
                        bHadBackup = True
                        Return True
                    Else
                        Return False
                    End If
                Case Else
                    Return False
            End Select
        End If
    End Function

    ''' <summary>
    ''' When the user confirms, ShowBackup decides the outcome: a backup just taken cancels the
    ''' close, otherwise the tab control is disposed and closing is allowed. Declining cancels the
    ''' close. If anything throws, the error is logged and the close is allowed, so a failing prompt
    ''' cannot keep the window open.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If MsgBox("确定退出微利销售系统?", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                If ShowBackup(sender, e) Then
                    e.Cancel = True
                Else
                    ' Disposing the tab control also disposes its pages and the controls they
                    ' host, which releases the hosted screens before the form goes away.
                    Me.tcMainForm.Dispose()
                    e.Cancel = False
                End If
            Else
                e.Cancel = True
                Exit Sub
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            e.Cancel = False
            Exit Sub
        End Try


    End Sub
    ''' <summary>
    ''' Three stored global parameters each switch one flow group on or off in every edition's menu
    ''' at once, so the menu chosen by ShowMainMenu shows the same groups as the others would.
    ''' </summary>
    Private Sub ShowMenuAndToolBars()

        If sBiz.sComm.IsTrueOrNullEmpty(sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("ckbFlowLow.Checked", libSpxx.clsTCsb.EffectRange.有效)) Then
            Me.mnuWssmFlowLow.Visible = True
            Me.mnuNssmFlowLow.Visible = True
            Me.mnuSssmFreFlowLow.Visible = True
            Me.mnuSssmNorFlowLow.Visible = True
            Me.mnuSssmVipFlowLow.Visible = True


        Else
            Me.mnuWssmFlowLow.Visible = False
            Me.mnuNssmFlowLow.Visible = False
            Me.mnuSssmFreFlowLow.Visible = False
            Me.mnuSssmNorFlowLow.Visible = False
            Me.mnuSssmVipFlowLow.Visible = False
        End If
        If sBiz.sComm.IsTrueOrNullEmpty(sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("ckbFlowMid.Checked", libSpxx.clsTCsb.EffectRange.有效)) Then
            Me.mnuWssmFlowMid.Visible = True
            Me.mnuNssmFlowMid.Visible = True
            Me.mnuSssmFreFlowMid.Visible = True
            Me.mnuSssmNorFlowMid.Visible = True
            Me.mnuSssmVipFlowMid.Visible = True
        Else
            Me.mnuWssmFlowMid.Visible = False
            Me.mnuNssmFlowMid.Visible = False
            Me.mnuSssmFreFlowMid.Visible = False
            Me.mnuSssmNorFlowMid.Visible = False
            Me.mnuSssmVipFlowMid.Visible = False

        End If
        ' The high flow parameter also controls the tsFlowHigh toolbar, along with the high flow
        ' menu copies.
        If sBiz.sComm.IsTrueOrNullEmpty(sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("ckbFlowHigh.Checked", libSpxx.clsTCsb.EffectRange.有效)) Then
            Me.tsFlowHigh.Visible = True
            Me.mnuWssmFlowHigh.Visible = True
            Me.mnuNssmFlowHigh.Visible = True
            Me.mnuSssmNorFlowHigh.Visible = True
            Me.mnuSssmVipFlowHigh.Visible = True


        Else
            Me.tsFlowHigh.Visible = False
            Me.mnuWssmFlowHigh.Visible = False
            Me.mnuNssmFlowHigh.Visible = False
            Me.mnuSssmNorFlowHigh.Visible = False
            Me.mnuSssmVipFlowHigh.Visible = False

        End If
        Me.tsFlowHigh.Visible = True
        ' Runs last, so the registration lock and the Enabled state of tsFlowHigh are applied
        ' after the visibility settings above.
        showMainMenuRight()

    End Sub
   
    ''' <summary>
    ''' Opens the help screen as a tab the first time through, then stores the parameter TRAINED as
    ''' "True" so it is not opened again. The test is an exact string comparison, so any other
    ''' stored value, including different letter case, reopens the help.
    ''' </summary>
    Private Sub ShowTrainForm()
        If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("TRAINED", libSpxx.clsTCsb.EffectRange.有效) = "True" Then
        Else
            Dim frmHelp As wclUser.frmMyHelp = New wclUser.frmMyHelp
            frmHelp.sBiz = sBiz
            sBiz.bizMainFormAddChildForm(Me.tcMainForm, frmHelp)
            sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("TRAINED", "True", libSpxx.clsTCsb.EffectRange.有效)
        End If
    End Sub

    ''' <summary>
    ''' All startup work goes through actRefresh, so the refresh menu item and button repeat exactly
    ''' the same sequence.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        actRefresh(sender, e)
    End Sub


    ''' <summary>
    ''' Hiding the menu sets Me.Menu to Nothing. Showing it picks the edition menu again and reruns
    ''' showMainMenuRight, because its lock loop is skipped while Me.Menu is Nothing.
    ''' </summary>
    Private Sub tsmiShowMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShowMenu.Click
        If tsmiShowMenu.Checked Then
            Me.Menu = Nothing
            tsmiShowMenu.Checked = False
        Else
            ShowMainMenu(sBiz)
            showMainMenuRight()
            tsmiShowMenu.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Both toolbars are hidden or shown together, and the item's check mark follows the new state.
    ''' </summary>
    Private Sub tsmiShowTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShowTools.Click
        If tsmiShowTools.Checked Then
            Me.tsFlowHigh.Visible = False
            Me.tsHelp.Visible = False
            tsmiShowTools.Checked = False
        Else
            Me.tsFlowHigh.Visible = True
            Me.tsHelp.Visible = True
            tsmiShowTools.Checked = True
        End If
    End Sub



    ''' <summary>
    ''' A double-click closes the selected tab unless it is the first one, at index 0, which cannot
    ''' be closed this way.
    ''' </summary>
    Private Sub tcMainForm_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tcMainForm.MouseDoubleClick

        If tcMainForm.SelectedIndex > 0 Then
            RemoveTab(tcMainForm.SelectedTab)
        End If
    End Sub

    ''' <summary>
    ''' A single click closes the selected tab when its ImageIndex is 0. tcMainForm_GotFocus sets
    ''' every tab's ImageIndex to -1, so a page closes this way only after something else has set it
    ''' back to 0.
    ''' </summary>
    Private Sub tcMainForm_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tcMainForm.MouseClick

        If tcMainForm.SelectedTab.ImageIndex = 0 Then
            RemoveTab(tcMainForm.SelectedTab)
        End If
    End Sub

    ''' <summary>
    ''' This runs only when a tab other than the first is selected. Each page's first hosted control
    ''' is shown again, pages with no controls are removed, and every tab's image is cleared to -1,
    ''' which turns off the single-click close in tcMainForm_MouseClick.
    ''' </summary>
    Private Sub tcMainForm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcMainForm.GotFocus
        If tcMainForm.SelectedIndex > 0 Then
            For Each tab As TabPage In Me.tcMainForm.TabPages
                If tab.HasChildren Then
                    tab.Controls(0).Show()
                Else
                    RemoveTab(tab)
                End If
                tab.ImageIndex = -1
            Next

        End If
    End Sub

    ''' <summary>
    ''' Hosted forms are closed before being disposed, so their own closing handlers run; other
    ''' controls are simply disposed. The page is then removed and the last remaining tab is
    ''' selected. For example, closing page 2 of 4 leaves 3 pages and selects index 2.
    ''' </summary>
    Private Sub RemoveTab(ByVal tabpagein As TabPage)
        Dim sControl As Control
        For Each sControl In tabpagein.Controls
            If TypeOf sControl Is Form Then
                CType(sControl, Form).Close()
                CType(sControl, Form).Dispose()
            Else
                sControl.Dispose()
            End If
            sControl = Nothing
        Next
        Me.tcMainForm.TabPages.Remove(tabpagein)
        GC.Collect()
        Me.tcMainForm.SelectedIndex = Me.tcMainForm.TabCount - 1
    End Sub

    ''' <summary>
    ''' The order matters. The registration check settles the title and any registration prompt
    ''' first. Menus and toolbars then apply the flow flags and the registration lock. The flow help
    ''' opens next, and the first-run help tab last. Load, the refresh menu item and the refresh
    ''' button all share this sequence.
    ''' </summary>
    Private Sub actRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem170.Click, tsbRefresh.Click
        CheckSoftReg(sender, e)
        ShowMenuAndToolBars()
        actXt_Help_Flow(sender, e)
        ShowTrainForm()
    End Sub

 

End Class
