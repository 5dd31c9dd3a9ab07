Imports System.Windows.Forms
Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 主界面: registration check, tabs of the main window, local POS settings, the date-range
    ''' shortcuts of the report screens, ads, update and the background SMS queue.
    ''' </summary>
    Partial Public Class clsTBizSpxx

#Region "软件注册"
        ''' <summary>
        ''' 注册检查 of the shop system. The code is the one stored under the key the user centre
        ''' names for this program and edition; 1 when it passes, 0 when none is stored (the title
        ''' says so and the register button shows), -1 when a stored code does not pass (menus are
        ''' locked and the registration form opens).
        ''' </summary>
        Public Function bizSoftRegCheckSsmReg() As clsTResult.rltSoftReg
            Return SoftRegCheck()
        End Function

        ''' <summary>注册检查 of the POS: the same check; the POS only shows the title.</summary>
        Public Function bizSoftRegCheckPosReg() As clsTResult.rltSoftReg
            Return SoftRegCheck()
        End Function

        Private Function SoftRegCheck() As clsTResult.rltSoftReg
            Dim rlt As New clsTResult.rltSoftReg
            Dim strCode As String = ""
            Try
                Dim strKey As String = sUserMod.sVVUser.GetZCMName(AppInfo.sAppName, AppInfo.sVerType)
                strCode = sSpxxMod.sCsb.GetGlobalParaMemo(strKey, libSpxx.clsTCsb.EffectRange.Pubshared)
                If strCode <> "" Then
                    If sUserMod.sVVUser.IsSoftRegByZcmV2(AppInfo.sAppName, AppInfo.sVerType, strCode) Then
                        rlt.iSoftReg = 1
                    Else
                        rlt.iSoftReg = -1
                    End If
                Else
                    rlt.iSoftReg = 0
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
                rlt.iSoftReg = 0
            End Try
            AppInfo.iSoftReg = rlt.iSoftReg
            Select Case rlt.iSoftReg
                Case 1
                    rlt.strFormText = AppInfo.strAppName & " " & AppInfo.sVerType & "(已注册)"
                    rlt.bShowRegForm = False
                Case 0
                    rlt.strFormText = AppInfo.strAppName & " " & AppInfo.sVerType & "(未注册)"
                    rlt.bShowRegForm = False
                Case Else
                    rlt.strFormText = AppInfo.strAppName & " " & AppInfo.sVerType & "(注册码无效)"
                    rlt.bShowRegForm = True
            End Select
            Return rlt
        End Function
#End Region

#Region "主界面"
        ''' <summary>
        ''' Puts a screen into a new tab of the main window (titled as the screen), fills the tab
        ''' with it and selects it.
        ''' </summary>
        Public Sub bizMainFormAddChildForm(ByVal tcMain As TabControl, ByVal frmChild As Form)
            ' Focus first: the main window's GotFocus clean-up (removing a tab whose screen closed)
            ' then runs here, not inside the SelectedTab change below (Mono raises it there).
            tcMain.Focus()
            Dim tp As New TabPage(frmChild.Text)
            tcMain.TabPages.Add(tp)
            PutFormInTab(tp, frmChild)
            tcMain.SelectedTab = tp
        End Sub

        ''' <summary>
        ''' Puts a screen into tab iIndex (the flow page is tab 0): the screen there before is
        ''' closed; the tab is made when there is none yet.
        ''' </summary>
        Public Sub bizMainFormReplaceChildForm(ByVal tcMain As TabControl, ByVal iIndex As Integer, ByVal frmChild As Form)
            Dim tp As TabPage
            If iIndex < tcMain.TabPages.Count Then
                tp = tcMain.TabPages(iIndex)
                For Each ctl As Control In New ArrayList(tp.Controls)
                    If TypeOf ctl Is Form Then
                        CType(ctl, Form).Close()
                    End If
                    ctl.Dispose()
                Next
                tp.Controls.Clear()
                tp.Text = frmChild.Text
            Else
                tp = New TabPage(frmChild.Text)
                tcMain.TabPages.Insert(Math.Min(iIndex, tcMain.TabPages.Count), tp)
            End If
            PutFormInTab(tp, frmChild)
            tcMain.SelectedTab = tp
        End Sub

        Private Sub PutFormInTab(ByVal tp As TabPage, ByVal frmChild As Form)
            ' The screen keeps its own font: in the main window's 宋体 Mono draws no button captions.
            frmChild.Font = frmChild.Font
            frmChild.TopLevel = False
            frmChild.FormBorderStyle = FormBorderStyle.None
            frmChild.Dock = DockStyle.Fill
            tp.Controls.Add(frmChild)
            frmChild.Show()
        End Sub
#End Region

#Region "本地POS设置"
        ''' <summary>
        ''' Saves the POS settings of the Config dialog under "control.Checked"/"control.Text":
        ''' the print title and tail for every operator, the rest for this computer.
        ''' </summary>
        Public Sub bizCfgSaveLocalPosConfig(ByVal ckbDownSpxx As CheckBox, ByVal cbkOpenBox As CheckBox, ByVal cbkShowLED As CheckBox, _
                                            ByVal cbxPrint As ComboBox, ByVal cbxScreen As ComboBox, ByVal cbxPrintType As ComboBox, _
                                            ByVal txtPosPrnTitle As TextBox, ByVal txtPosPrnTail As TextBox)
            Dim erPc As libSpxx.clsTCsb.EffectRange = libSpxx.clsTCsb.EffectRange.optHandId
            Dim erAll As libSpxx.clsTCsb.EffectRange = libSpxx.clsTCsb.EffectRange.AllOperator
            bizCfgSetConfigValueByCheckBox(ckbDownSpxx, erPc)
            bizCfgSetConfigValueByCheckBox(cbkOpenBox, erPc)
            bizCfgSetConfigValueByCheckBox(cbkShowLED, erPc)
            bizCfgSetConfigValueByComboBox(cbxPrint, erPc)
            bizCfgSetConfigValueByComboBox(cbxScreen, erPc)
            bizCfgSetConfigValueByComboBox(cbxPrintType, erPc)
            SetConfigValueByTextBox(txtPosPrnTitle, erAll)
            SetConfigValueByTextBox(txtPosPrnTail, erAll)
        End Sub

        ''' <summary>Fills the Config dialog from the stored POS settings (unset ones stay as they are).</summary>
        Public Sub bizCfgLoadLocalPosConfig(ByVal ckbDownSpxx As CheckBox, ByVal cbkOpenBox As CheckBox, ByVal cbkShowLED As CheckBox, _
                                            ByVal cbxPrint As ComboBox, ByVal cbxScreen As ComboBox, ByVal cbxPrintType As ComboBox, _
                                            ByVal txtPosPrnTitle As TextBox, ByVal txtPosPrnTail As TextBox)
            Dim erPc As libSpxx.clsTCsb.EffectRange = libSpxx.clsTCsb.EffectRange.optHandId
            Dim erAll As libSpxx.clsTCsb.EffectRange = libSpxx.clsTCsb.EffectRange.AllOperator
            For Each cbk As CheckBox In New CheckBox() {ckbDownSpxx, cbkOpenBox, cbkShowLED}
                Dim s As String = sSpxxMod.sCsb.GetGlobalParaMemo(cbk.Name & ".Checked", erPc)
                If s <> "" Then cbk.Checked = (s = "True")
            Next
            For Each cbx As ComboBox In New ComboBox() {cbxPrint, cbxScreen, cbxPrintType}
                Dim s As String = sSpxxMod.sCsb.GetGlobalParaMemo(cbx.Name & ".Text", erPc)
                If s <> "" Then cbx.Text = s
            Next
            For Each txt As TextBox In New TextBox() {txtPosPrnTitle, txtPosPrnTail}
                Dim s As String = sSpxxMod.sCsb.GetGlobalParaMemo(txt.Name & ".Text", erAll)
                If s <> "" Then txt.Text = s
            Next
        End Sub

        ''' <summary>Stores "name.Checked" = "True"/"False".</summary>
        Public Sub bizCfgSetConfigValueByCheckBox(ByVal cbkIn As CheckBox, ByVal erIn As libSpxx.clsTCsb.EffectRange)
            sSpxxMod.sCsb.InsertGlobalParaMemo(cbkIn.Name & ".Checked", cbkIn.Checked.ToString, erIn)
        End Sub

        ''' <summary>Stores "name.Text".</summary>
        Public Sub bizCfgSetConfigValueByComboBox(ByVal cbxIn As ComboBox, ByVal erIn As libSpxx.clsTCsb.EffectRange)
            sSpxxMod.sCsb.InsertGlobalParaMemo(cbxIn.Name & ".Text", cbxIn.Text, erIn)
        End Sub

        Private Sub SetConfigValueByTextBox(ByVal txtIn As TextBox, ByVal erIn As libSpxx.clsTCsb.EffectRange)
            sSpxxMod.sCsb.InsertGlobalParaMemo(txtIn.Name & ".Text", txtIn.Text, erIn)
        End Sub
#End Region

#Region "事件"
        ''' <summary>
        ''' 日期范围: sets the two pickers to the period chosen in the kind box (当天, 昨天, 当月, 上月,
        ''' 当年, 上年, 所有). Other texts leave them.
        ''' </summary>
        Public Sub bizEvtDateKindChanged(ByVal cbxKind As ComboBox, ByVal dtpStart As DateTimePicker, ByVal dtpEnd As DateTimePicker)
            Dim dToday As Date = Today
            Dim dStart, dEnd As Date
            Dim strKind As String = If(IsNothing(cbxKind.SelectedItem), cbxKind.Text, CStr(cbxKind.SelectedItem))
            Select Case strKind
                Case "当天"
                    dStart = dToday : dEnd = dToday
                Case "昨天"
                    dStart = dToday.AddDays(-1) : dEnd = dStart
                Case "当月"
                    dStart = New Date(dToday.Year, dToday.Month, 1) : dEnd = dStart.AddMonths(1).AddDays(-1)
                Case "上月"
                    dStart = New Date(dToday.Year, dToday.Month, 1).AddMonths(-1) : dEnd = dStart.AddMonths(1).AddDays(-1)
                Case "当年"
                    dStart = New Date(dToday.Year, 1, 1) : dEnd = New Date(dToday.Year, 12, 31)
                Case "上年"
                    dStart = New Date(dToday.Year - 1, 1, 1) : dEnd = New Date(dToday.Year - 1, 12, 31)
                Case "所有"
                    dStart = New Date(1900, 1, 1) : dEnd = dToday
                Case Else
                    Exit Sub
            End Select
            dtpStart.Value = dStart
            dtpEnd.Value = dEnd
        End Sub
#End Region

#Region "广告与升级"
        ''' <summary>广告位: a local placeholder page (no ads are fetched).</summary>
        Public Sub bizAdsSetAdsense(ByVal wbIn As WebBrowser)
            Try
                wbIn.DocumentText = "<html><head><meta charset=""utf-8""></head><body style=""font-family:sans-serif;color:#888;text-align:center"">" & _
                                    "<p>" & AppInfo.strAppName & "</p><p>广告位</p></body></html>"
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 在线升级: runs the user centre's update (version list, then each listed file); iReturn 1
        ''' when the local version list changed, that is, something was updated.
        ''' </summary>
        Public Function bizDownUpdateByCAB() As clsTResult.rltDownFile
            Dim rlt As New clsTResult.rltDownFile
            Dim strBefore As String = ReadFirstLine("LOCALVER.TXT")
            Dim upd As New libUser.clsTUpdate
            upd.UpdateFile()
            Dim strAfter As String = ReadFirstLine("LOCALVER.TXT")
            If strAfter <> "" AndAlso strAfter <> strBefore Then
                rlt.iReturn = 1
                rlt.strReturn = "已经更新至" & strAfter
            Else
                rlt.iReturn = 0
                rlt.strReturn = "当前版本已经是最新版本"
            End If
            Return rlt
        End Function

        Private Shared Function ReadFirstLine(ByVal strFile As String) As String
            Try
                If Not System.IO.File.Exists(strFile) Then Return ""
                Using sr As New System.IO.StreamReader(strFile)
                    Return If(sr.ReadLine(), "")
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function
#End Region

#Region "短信队列"
        Private lstMobileListMe As List(Of SmsMessage)

        ''' <summary>
        ''' 后台短信: setting a list queues its messages; a background thread sends them through the
        ''' user centre as the logged-in user and mails the result log to the user's VV_MAIL.
        ''' </summary>
        Public Property lstMobileList() As List(Of SmsMessage)
            Get
                Return lstMobileListMe
            End Get
            Set(ByVal value As List(Of SmsMessage))
                lstMobileListMe = value
                If IsNothing(value) OrElse value.Count = 0 Then Exit Property
                Dim lstSend As New List(Of SmsMessage)(value)
                Dim rowUser As libUser.dsVVUserInfo.VVUSERSRow = sUserMod.gVvUserInfo
                Dim th As New System.Threading.Thread(Sub() SendSmsList(lstSend, rowUser))
                th.IsBackground = True
                th.Start()
            End Set
        End Property

        Private Sub SendSmsList(ByVal lstSend As List(Of SmsMessage), ByVal rowUser As libUser.dsVVUserInfo.VVUSERSRow)
            Dim sbLog As New System.Text.StringBuilder
            For Each msg As SmsMessage In lstSend
                Dim strRet As String
                Try
                    strRet = sUserMod.sVVUser.SendSms(msg.Content, msg.Mobile, rowUser.VV_ID, rowUser.VV_PWD)
                Catch ex As Exception
                    clsTTrace.TraceError(ex)
                    strRet = "发送失败:" & ex.Message
                End Try
                sbLog.AppendLine(Now.ToString & " " & msg.Mobile & " " & strRet)
            Next
            Try
                If Not rowUser.IsVV_MAILNull AndAlso sMail.IsValidEmail(rowUser.VV_MAIL) Then
                    sUserMod.sVVUser.SendMail(rowUser.VV_MAIL, "短信发送日志", sbLog.ToString)
                End If
            Catch ex As Exception
                clsTTrace.TraceError(ex)
            End Try
        End Sub
#End Region

    End Class

End Namespace
