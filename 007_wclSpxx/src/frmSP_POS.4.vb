' Runs the point-of-sale window: it reads item codes and function keys, adds lines to the sale
' held in DsSpxs1, and takes payment, holds or resumes a sale, and prints receipts. Most work is
' passed to sBiz. The form keeps the running total in dSpSum, the item count in iSpCount, the
' selected line in iCurLine and the sale ID in lblCzid. Each add goes through RefreshForm, which
' copies these totals back from the business result and sets bSaleState. Paying or holding clears
' bSaleState, and the closing handler checks it before letting the window close.
#Region "Imports"

Imports libSpxx
Imports System
Imports bizSpxx
Imports bizSpxx.pub
Imports libGSpxx
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports PCLASS_B001.pub
Imports PCLASS_C001.pub


#End Region

Partial Public Class frmSP_POS
    Inherits System.Windows.Forms.Form

#Region "成员变量"

#End Region

#Region "构造函数"

#End Region

#Region "方法"

    Private Sub txtSpbm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSpbm.KeyDown

        ' The trimmed text decides whether anything was typed, but the first-character tests below
        ' use the untrimmed text, so input that starts with a space or symbol matches neither
        ' branch and is only cleared.
        If e.KeyCode = Keys.Enter And txtSpbm.Text.Trim <> "" Then

            If Char.IsDigit(txtSpbm.Text, 0) Then
                ' Exactly "0" is the status-bar hint's "0 plus Enter" case: a line whose price is
                ' entered by hand, handled by bizSpPosGetSpxxAnyPrice instead of a code lookup.
                If txtSpbm.Text = "0" Then
                    Dim rltOut As New clsTResult.rltSpxxPos
                    rltOut = sBiz.bizSpPosGetSpxxAnyPrice(dsSpxx1, DsSpxs1, txtSl.Text, lblCzid.Text, iSpCount, dSpSum, lblJe.Text)
                    RefreshForm(rltOut)
                Else
                    Call GetSpxx()
                End If

            ElseIf Char.IsLetter(txtSpbm.Text, 0) Then
                ' Input that starts with a letter is a search, so it opens the query dialog
                ' instead of looking up an item.
                ShowPosQry(txtSpbm.Text)
            End If

            '清空条码
            txtSpbm.Clear()
            txtSpbm.SelectAll()

        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter on an empty box counts as payment only when the total is positive and this box
            ' has focus, so an empty sale never opens the pay dialog.
            If txtSpbm.Text.Trim.Length = 0 And dSpSum > 0 And txtSpbm.Focused Then '在未输入条码之前，按回车表示收款

                actPay(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Looks up txtSpbm.Text and follows up on what the result asks for. If the code matches more
    ''' than one item, the operator picks one. If no item matches, the operator can create a local
    ''' item and the lookup runs again.
    ''' </summary>
    Private Sub GetSpxx()

        Dim rltIn As New clsTResult.rltSpxxPos


        rltIn = sBiz.bizSpPosGetSpxx(dsSpxx1, DsSpxs1, txtSpbm.Text, txtSl.Text, lblCzid.Text, iSpCount, dSpSum, lblJe.Text)
        '根据不同情况指出下一步工作

        If rltIn.bShowSpxxSelect Then
            Dim f_QrySpxx As New frmSP_POS_Select
            f_QrySpxx.sBiz = sBiz
            ' This local dsSpxx1 hides the form's field of the same name, so the selection dialog
            ' gets a new dataset holding only the items matching this code.
            Dim dsSpxx1 As New dsSpxx
            dsSpxx1.Merge(sBiz.sSpxxMod.sSpxx.GetSpxxFindByBarCode(dsSpxx1, txtSpbm.Text))
            f_QrySpxx.dsSpxx1 = dsSpxx1

            f_QrySpxx.StartPosition = FormStartPosition.CenterParent
            If f_QrySpxx.ShowDialog = DialogResult.OK Then

                ' rltIn is passed along so that the row chosen in the dialog is added to the sale,
                ' using the same quantity, sale ID and totals as a direct lookup.
                sBiz.bizSpPosAddNewLocalSpxxRow(f_QrySpxx.rowSpxx1, DsSpxs1, txtSl.Text, lblCzid.Text, iSpCount, dSpSum, lblJe.Text, rltIn)
            End If
        End If

        If rltIn.bShowSpxxPrice Then
            ' The new-item dialog is pre-filled with the code, a placeholder name and a zero
            ' price. Only a successful insert (a result above 0) repeats the lookup. Because each
            ' repeat needs the operator to confirm the dialog again, the recursion stops when they
            ' cancel.
            If Me.AddNewLocalSpxxRow(txtSpbm.Text, "未知", "0.0") > 0 Then
                Call GetSpxx()
            End If
        End If

        ' After a nested GetSpxx has refreshed the form, this call still applies its own earlier
        ' result here.
        RefreshForm(rltIn)


    End Sub

    ''' <summary>
    ''' An existing owned query form is reused if there is one, so its state carries over between
    ''' searches. A form closed after ShowDialog is hidden, not disposed, so it can be shown again.
    ''' The method returns after the first match whether or not the operator confirmed.
    ''' </summary>
    Private Sub ShowPosQry(ByVal strQry As String)
        Dim frmOwned As Form
        For Each frmOwned In Me.OwnedForms
            If TypeOf frmOwned Is frmSP_POS_Qry Then
                CType(frmOwned, frmSP_POS_Qry).strSptm = strQry
                If frmOwned.ShowDialog = DialogResult.OK Then
                    txtSpbm.Text = CType(frmOwned, frmSP_POS_Qry).strSptm
                    Call GetSpxx()
                    txtSpbm.Clear()
                    txtSpbm.SelectAll()
                End If
                Return
            End If
        Next


        Dim frm As New frmSP_POS_Qry
        Try
            ' Setting Owner puts the new form into OwnedForms, which is how the loop above finds
            ' it on the next search.
            frm.Owner = Me
            frm.sBiz = sBiz
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.CenterParent
            frm.strSptm = strQry

            If frm.ShowDialog = DialogResult.OK Then
                ' The confirmed code goes back into txtSpbm because GetSpxx reads its input from
                ' that box.
                txtSpbm.Text = frm.strSptm
                Call GetSpxx()
                txtSpbm.Clear()
                txtSpbm.SelectAll()
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try

    End Sub

    Private Sub ShowUserInfo()
        Try
            Dim strInfo As String
            Dim strParts() As String
            ' Remaining count and coins are copied only when not null, so a null value leaves the
            ' previous figures in place for the tooltip.
            If Not sBiz.sUserMod.gVvUserInfo.IsREMAINNull Then
                iCurSalesCount = sBiz.sUserMod.gVvUserInfo.REMAIN
            End If
            If Not sBiz.sUserMod.gVvUserInfo.IsGOLDSNull Then
                iVVGolds = sBiz.sUserMod.gVvUserInfo.GOLDS
            End If
            If Not sBiz.sUserMod.gVvUserInfo.IsGRADENull Then
                ' With Option Strict off the numbers become strings. For example, grade 3,
                ' remaining 12 and coins 50 give "等级:3,升级剩余:12,VV币:50". CInt rounds a fractional
                ' grade to the nearest integer.
                strParts = New String() {"等级:", CInt(sBiz.sUserMod.gVvUserInfo.GRADE), ",升级剩余:", _
                    iCurSalesCount, ",VV币:", iVVGolds}
                strInfo = String.Concat(strParts)
                lblUser.Text = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & "(等级:" & _
                    CInt(sBiz.sUserMod.gVvUserInfo.GRADE) & ")"
                ToolTip1.SetToolTip(lblUser, strInfo)
            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try


    End Sub

    Private Sub ShowTrainIng()
        ' The flag is stored per computer. The help dialog is shown once, and the flag is then set
        ' however the dialog was closed.
        If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("TRAINED", clsTCsb.EffectRange.LocalComputer) <> "True" Then
            Dim frm As New wclUser.frmMyHelp
            frm.sBiz = sBiz
            frm.Owner = Me
            frm.WindowState = FormWindowState.Normal
            frm.StartPosition = FormStartPosition.CenterScreen

            frm.ShowDialog()
            sBiz.sSpxxMod.sCsb.InsertGlobalParaMemo("TRAINED", "True", clsTCsb.EffectRange.LocalComputer)
        End If
    End Sub

    Private Sub ShowIsChangeSaleDate()
        ' Contains rather than equality, so any stored text that includes "True" enables the
        ' sale-date picker.
        If sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkChangeDate.Checked", clsTCsb.EffectRange.AllOperator).Contains("True") Then
            dtpSale.Enabled = True
        Else
            dtpSale.Enabled = False
        End If
    End Sub

#End Region

#Region "事件:窗体事件"

    '窗体事件
    Private Sub frmSP_POS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every step is inside one Try, so an exception stops the remaining setup and is only
        ' traced.
        Try
            Me.MenuStrip1.Visible = False
            lblHYCARD.Text = ""

            Me.sbpName.Text = sBiz.AppInfo.strAppName
            Me.sbpStatus.Text = "待销售状态"
            Me.sbpHelp.Text = "99001到99010为测试编号;0加回车可以输入未指定商品;"

            Me.dtpSale.Value = Today


            Me.sbpTime.Text = "登陆:" & Now.ToString
            Me.sbpServer.Text = sBiz.AppInfo.strDbType
            Me.sbpProduct.Text = sBiz.AppInfo.sAppName & sBiz.AppInfo.sVerType & sBiz.AppInfo.strProductVer

            If sBiz.IsDbReady Then
                Me.sbpNet.Text = "网络在线"
            Else
                Me.sbpNet.Text = "网络离线"

            End If

            ' The sale ID is requested with the "XSD" prefix, which the receipt builders strip
            ' again when they print the sale number.
            Me.lblCzid.Text = sBiz.sSpxxMod.sSpxx.GetCzID("XSD")

            bSaleState = False
            sPrint = New clsTPosPrint
            sPrint.strPort = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbxPrint.Text", clsTCsb.EffectRange.optHandId)
            ' The sale dataset must exist before it is bound to the grid and before
            ' bizSpPosAddNewXsxx uses it below.
            Me.DsSpxs1 = New dsSpxs()
            Call ShowUserInfo()
            sBiz.bizSpPosInitLedShow()
            ShowIsChangeSaleDate()
            ShowTrainIng()

            ' Calling the tick handler fills the clock and message counters at once instead of
            ' waiting for the first tick. It also replaces the login time set above.
            Call Timer1_Tick(sender, e)

            '写入请选择的帮助
            Call selectHelpKind()


            '设置表格数据来源
            dgMain.SetDataBinding(DsSpxs1, "POS销售商品") ' Mono drops the table style's columns when DataSource is swapped alone
            dgMain.DataMember = "POS销售商品"
            ' Lines come only from the code; a list that takes no new rows also lets Mono's grid take focus on an empty sale
            CType(CType(dgMain.BindingContext(DsSpxs1, "POS销售商品"), CurrencyManager).List, DataView).AllowNew = False

            Dim rltIn As New clsTResult.rltSoftReg
            rltIn = sBiz.bizSoftRegCheckPosReg
            Me.Text = rltIn.strFormText
            If rltIn.bShowRegForm Then
                actSoftReg(sender, e)
            End If
            ' A new sale record is opened only after lblCzid and DsSpxs1 are ready, because both
            ' are passed in.
            sBiz.bizSpPosAddNewXsxx(DsSpxs1, lblCzid.Text)
            sBiz.bizAdsSetAdsense(Me.WebBrowser2)
            sBiz.bizAdsSetAdsense(Me.WebBrowser1)

            '注册热键
            sBiz.sComm.RegisterHotKey(Me.Handle, "Z")

        Catch ex As Exception
            clsTTrace.TraceError(ex)
        End Try

    End Sub


    Private Sub frmSP_POS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Me.txtSpbm.Focus()
                Me.txtSpbm.SelectAll()
            Case Keys.F1
                Call actMyQry(sender, e)
            Case Keys.F2
                Call actQrySpxx(sender, e)
            Case Keys.F3
                Call actHY_Hyxx(sender, e)
            Case Keys.F4
                Call actModiCurSpsl(sender, e)

            Case Keys.F5
                Call actPay(sender, e)
            Case Keys.F6
                ' F6 does nothing while no sale is open. During a sale it only shows the warning.
                If Not bSaleState Then
                Else
                    MsgBox("当前处理销售状态,不能交班", MsgBoxStyle.Information, "提示")
                End If
            Case Keys.F7
                Call actVVSpend(sender, e)
            Case Keys.F8
                Call actConfig(sender, e)

            Case Keys.F9

                Call actSptj(sender, e)

            Case Keys.F10

                Call actGoEvletec(sender, e)

            Case Keys.F11

                Call actShowSpxz(sender, e)


            Case Keys.F12

                Call actMenuShow(sender, e)

            Case Keys.Delete

                Call actDelSpxx(sender, e)

            Case Keys.Up

                Call actGoPreSpxx(sender, e)

            Case Keys.Down

                Call actGoNextSpxx(sender, e)

            Case Keys.End

                actClearAllData(sender, e)

            Case Keys.PageUp


                Call actSaveGdxx(sender, e)

            Case Keys.Home
                actGetGdspxx(sender, e)

            Case Keys.Add

                Call actModiNextSpsl(sender, e)

            Case Keys.Divide

                Call actModiCurSpsl(sender, e)

            Case Keys.Decimal

                Call actQrySpxx(sender, e)

            Case Keys.Multiply

                Call actPay(sender, e)

            Case Keys.Subtract
                sPrint.OpenMoneyBox()

            Case Keys.Insert
                Call actSoftReg(sender, e)

            Case Keys.Pause
                ' Pause is ignored on purpose.
                Return

            Case Keys.Escape

                ' Closing goes through the closing handler, which asks for confirmation and can
                ' still cancel.
                Me.Close()

        End Select
    End Sub


    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Each message is offered to sComm.WndProc along with this form, and then the base class
        ' still processes it. Dropping the base call would stop normal window handling.
        sBiz.sComm.WndProc(m, Me)
        MyBase.WndProc(m)



    End Sub

    '窗体事件
    Private Sub frmSP_POS_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Answering No cancels the close. Answering Yes with an open sale asks whether to save:
        ' Yes pays through SaveXsxx, No discards the sale, and Cancel keeps the window open.
        If MsgBox("确定退出POS系统?", MsgBoxStyle.YesNo, "示例销售系统") = MsgBoxResult.Yes Then
            If bSaleState Then
                Dim rlt As MsgBoxResult
                rlt = MsgBox("所选商品没有保存,是否保存?", MsgBoxStyle.YesNoCancel, "示例销售系统")
                If rlt = MsgBoxResult.Yes Then
                    SaveXsxx()
                    ' If payment was cancelled or refused, SaveXsxx leaves bSaleState set, so the
                    ' close is cancelled and the sale is kept.
                    If bSaleState Then
                        e.Cancel = True
                    End If
                ElseIf rlt = MsgBoxResult.Cancel Then
                    e.Cancel = True
                End If
            End If

            '取消注册热键
            If Not e.Cancel Then
                ' The hot key registered at load is released only when the window is really
                ' closing.
                sBiz.sComm.UnRegisterHotKey(Me.Handle)
            End If

        Else
            e.Cancel = True

        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        sbpTime.Text = Now.ToString
        ' These counters are numbers. Option Strict off turns them into text.
        tsbMailCount.Text = sBiz.AppInfo.iMsgCount
        tsbTlkCount.Text = sBiz.AppInfo.iTalkCount

    End Sub


    Private Sub txtSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSl.KeyPress
        ' The input is filtered by the shared numeric-key routine before it reaches the quantity
        ' box.
        sBiz.sComm.KeyPressLimitNum(e)

    End Sub

    Private Sub txtSl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSl.LostFocus
        Try
            ' A blank quantity, or one longer than 7 characters such as "12345678", falls back to
            ' 1.
            If txtSl.Text.Trim = "" Or txtSl.Text.Length > 7 Then
                txtSl.Text = "1"

            End If
        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("数字格式有误，请检查", MsgBoxStyle.Critical, "提示")
            txtSl.Focus()
            txtSl.SelectAll()
        End Try
    End Sub

    Private Sub frmSP_POS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Keys.D0 to Keys.NumPad9 also covers the letter keys A to Z and the number pad digits, so
        ' typing codes or searches never clears the box.
        If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.NumPad9 Then
            Return
        End If
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            Return
        End If
        If e.KeyCode = Keys.Tab Then
            Return
        End If

        If e.KeyCode = Keys.Enter Then
            Return
        End If

        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = _
            Keys.Back Or e.KeyCode = Keys.Delete Then
            Return
        End If


        If e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.ShiftKey Or e.KeyCode = _
            Keys.CapsLock Or e.KeyCode = Keys.Insert Then
            Return
        End If


        ' Any key not let through above, including Up, Down, Home, End, Escape and the number pad
        ' operator keys, beeps and clears the code box when released.
        My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Exclamation)
        txtSpbm.Text = ""
    End Sub
#End Region

#Region "事件:商品信息输入事件"

    ''' <summary>
    ''' Returns the insert result, or 0 when the dialog is cancelled. The values the operator edits
    ''' replace the arguments, and the item is stored under the current user's VV_ID. GetSpxx treats
    ''' a result above 0 as success.
    ''' </summary>
    Private Function AddNewLocalSpxxRow(ByVal strSpbm As String, ByVal strName As String, ByVal strPrice As String) As Integer
        Dim frm As New frmSP_SPXX_Spxx
        frm.Owner = Me
        frm.txtSpbm.Text = strSpbm
        frm.txtSPMC.Text = strName
        frm.txtDj.Text = strPrice
        frm.sBiz = sBiz
        If frm.ShowDialog = DialogResult.OK Then
            strSpbm = frm.txtSpbm.Text
            strName = frm.txtSPMC.Text
            strPrice = frm.txtDj.Text
            Return sBiz.sSpxxMod.sSpxx.InsertLocalSpxxByStr(sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, strSpbm, strName, strPrice)
        Else
            Return 0
        End If
    End Function

    Private Sub SaveXsxx()
        Dim frm As New frmSP_POS_Pay
        frm.sBiz = sBiz
        ' Totals of 1000000 or more are refused before the dialog opens. bSaleState stays set, so
        ' the closing handler also keeps the window open.
        If dSpSum >= 1000000 Then
            MsgBox("总金额不允许超过1000000,请检查", MsgBoxStyle.Information, "提示")
            frm.Dispose()
            Return
        End If

        ' The total is rounded to one decimal and then shown with two. For example, 12.34 becomes
        ' 12.3 and is shown as 12.30.
        frm.lblJe.Text = Math.Round(dSpSum, 1).ToString("C2")
        frm.txtPay.Text = Math.Round(dSpSum, 1).ToString("N2")
        frm.txtPay.Focus()
        frm.txtPay.SelectAll()
        If sBiz.sSpxxMod.sLedShow.bEnable Then sBiz.sSpxxMod.sLedShow.ShowLEDCurry(Math.Round(dSpSum, 1).ToString) : sBiz.sSpxxMod.sLedShow.ShowLEDState(clsTLED.LEDState.stTotle)

        If frm.ShowDialog = DialogResult.OK Then
            sbpStatus.Text = "待销售状态"
            ' The sale is marked as done before it is saved, and this happens only when the
            ' operator confirms payment. Cancelling leaves the sale open.
            bSaleState = False
            Dim rltIn As New clsTResult.rltSpxxPosSave
            rltIn = sBiz.bizSpPosSaveSpxs(DsSpxs1, lblJe.Text, frm.txtBz.Text, dtpSale.Value, frm.cbxPrintType.Text, lblHYCARD.Text, iSalesCount)
            ' The cash drawer opens only when the save reports success and the drawer option for
            ' this station is exactly "True".
            If rltIn.iReturn > 0 AndAlso sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("cbkOpenBox.Checked", clsTCsb.EffectRange.optHandId) = "True" Then sPrint.OpenMoneyBox()
            ' Big-form printing depends only on the save result's flag. The small receipt also
            ' needs a successful save and the receipt print type.
            If rltIn.bPrintBig Then
                PosPrintBig(DsSpxs1)
            ElseIf rltIn.iReturn > 0 AndAlso frm.cbxPrintType.Text = "打印小票" Then
                sPrint.PrintStr(GetPrintStrs(DsSpxs1).ToString)
            End If
            sbpHelp.Text = rltIn.strReturn
            Me.InitFaceData()
        End If
        frm.Dispose()
    End Sub


    ''' <summary>
    ''' Builds a receipt as one string from the first sale-header row, so the header table must have
    ''' at least one row. Each item takes two lines: its code and name, then quantity, price and
    ''' amount, each padded to 10 characters. The count adds up quantities, not lines, so lines of 1
    ''' and 3 give 4.
    ''' </summary>
    Private Function GetPrintStr3(ByVal dsSpxsIn As dsSpxs) As String
        Dim dSum As Double
        Dim iCount As Integer
        Dim row As dsSpxs.POS销售单Row = dsSpxsIn.POS销售单(0)

        Dim strReturn As String
        Dim strTmp As String
        Dim strPosPrnTitle As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", clsTCsb.EffectRange.AllOperator)

        Dim strPosPrnTail As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", clsTCsb.EffectRange.AllOperator)


        Dim rowSpsp As dsSpxs.POS销售商品Row

        strReturn = vbCrLf

        ' An empty title in the settings falls back to the built-in shop heading.
        If strPosPrnTitle.Length > 0 Then
            strReturn = vbCrLf & vbCrLf & "    " & strPosPrnTitle & vbCrLf

        Else
            strReturn = "               示例商店" & vbCrLf
        End If


        strReturn &= "VV号:" & sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & "  " & Now.ToString("yyyy-MM-dd HH:mm") & vbCrLf

        strReturn &= "销售单号:" & row.操作ID.Replace("XSD", "") & vbCrLf & "" _
            & "条码    品名    数量    单价    金额" & vbCrLf _
            & "------------------------------------" & vbCrLf

        iCount = dsSpxsIn.POS销售商品.Rows.Count
        dSum = 0 : Dim i As Integer
        For i = 0 To iCount - 1
            rowSpsp = dsSpxsIn.POS销售商品(i)
            ' The printed code is looked up from the local item table by the line's item ID, not
            ' taken from the sale row.
            strTmp = sBiz.sSpxxMod.sSpxx.GetLocalSpxxSptmByCzid(rowSpsp.商品操作ID)
            strReturn &= strTmp & "  " & rowSpsp.商品名称 & vbCrLf & "      " & rowSpsp.销售数量.ToString.PadLeft(10) & _
                rowSpsp.折后金额.ToString.PadLeft(10) & rowSpsp.销售总金额.ToString.PadLeft(10) & vbCrLf

            dSum += rowSpsp.销售数量

        Next

        strReturn &= "------------------------------------" & vbCrLf & _
        "件数:" & dSum.ToString & "   应付总额:" & row.应付金额.ToString & vbCrLf & _
        "购物消费凭证，敬请妥善保管" & vbCrLf
        If strPosPrnTail.Length > 0 Then
            strReturn &= strPosPrnTail & vbCrLf
        End If
        ' Blank lines at the end feed the paper past the tear bar.
        strReturn &= vbCrLf & vbCrLf & vbCrLf


        Return strReturn
    End Function

    ''' <summary>
    ''' Builds the same receipt as GetPrintStr3 with a StringBuilder. Columns are 8 characters wide,
    ''' and the price and amount use the fixed-point "F" format, so a price of 2.5 prints as "
    ''' 2.50". This version is what SaveXsxx sends to the printer.
    ''' </summary>
    Private Function GetPrintStrs(ByVal dsSpxsIn As dsSpxs) As System.Text.StringBuilder
        Dim dSum As Double
        Dim iCount As Integer
        Dim row As dsSpxs.POS销售单Row = dsSpxsIn.POS销售单(0)
        Dim strReturn As New System.Text.StringBuilder
        Dim strTmp As String
        Dim strPosPrnTitle As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", clsTCsb.EffectRange.AllOperator)

        Dim strPosPrnTail As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", clsTCsb.EffectRange.AllOperator)


        Dim rowSpsp As dsSpxs.POS销售商品Row

        If strPosPrnTitle.Length > 0 Then

            strReturn.AppendLine(vbCrLf & "    " & strPosPrnTitle)
        Else
            strReturn.AppendLine("               示例商店")
        End If

        strReturn.AppendLine("VV号:" & sBiz.sUserMod.gVvUserInfo.VV_ID.ToString & "  " & Now.ToString("yyyy-MM-dd HH:mm"))

        strReturn.AppendLine("销售单号:" & row.操作ID.Replace("XSD", ""))

        strReturn.AppendLine("条码/品名  数量  单价  金额")
        strReturn.AppendLine("....................................")

        iCount = dsSpxsIn.POS销售商品.Rows.Count
        dSum = 0 : Dim i As Integer
        For i = 0 To iCount - 1
            rowSpsp = dsSpxsIn.POS销售商品(i)
            strTmp = sBiz.sSpxxMod.sSpxx.GetLocalSpxxSptmByCzid(rowSpsp.商品操作ID)
            strReturn.AppendLine(strTmp & "  " & rowSpsp.商品名称 & vbCrLf & " " & _
             rowSpsp.销售数量.ToString.PadLeft(8) & rowSpsp.折后金额.ToString("F").PadLeft(8) & _
             rowSpsp.销售总金额.ToString("F").PadLeft(8))

            dSum += rowSpsp.销售数量

        Next

        strReturn.AppendLine("....................................")
        strReturn.AppendLine("件数:" & dSum.ToString & "   实收总额:" & row.应付金额.ToString("F"))
        strReturn.AppendLine("购物消费凭证，敬请妥善保管")
        If strPosPrnTail.Length > 0 Then
            ' When a footer is set, it is followed by a line holding a single dot.
            strReturn.AppendLine(strPosPrnTail & vbCrLf & ".")
        End If

        Return strReturn
    End Function

    Private Sub PosPrintBig(ByVal dsSpxsIn As dsSpxs)
        '**********打印三联单*********
        Dim bPrintHX As Boolean = False

        Dim strPosPrnTitle As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTitle.Text", clsTCsb.EffectRange.AllOperator)

        Dim strPosPrnTail As String = sBiz.sSpxxMod.sCsb.GetGlobalParaMemo("txtPosPrnTail.Text", clsTCsb.EffectRange.AllOperator)

        ' If either the title or the footer is empty, settings open first. The values read here
        ' are used only for this check; the report form gets the dataset directly.
        If String.IsNullOrEmpty(strPosPrnTitle) Or String.IsNullOrEmpty(strPosPrnTail) Then
            ShowConfig()

        End If
        Dim rptSx As New rptSpxx.frmPOS_PRINT
        Try
            rptSx.Owner = Me
            rptSx.sBiz = sBiz
            rptSx.dsSpxsBindingSource.DataSource = dsSpxsIn
            rptSx.WindowState = FormWindowState.Normal

            rptSx.StartPosition = FormStartPosition.CenterParent

            rptSx.ShowDialog()

        Catch ex As Exception
            clsTTrace.TraceError(ex)
            MsgBox("出错:" & ex.Message, MsgBoxStyle.OkOnly, "提示")
        End Try


    End Sub

    Private Sub SaveGdxx()
        ' Only a total of exactly zero is refused. An empty sale cannot be held.
        If dSpSum = 0 Then
            MsgBox("请输入商品", MsgBoxStyle.Information, "提示")
            Return
        End If

        Dim frm As New Keep

        frm.lblJe.Text = Math.Round(dSpSum, 1).ToString("C")
        frm.lblXsd.Text = lblCzid.Text
        If frm.ShowDialog = DialogResult.OK Then
            sbpStatus.Text = "待销售状态"
            bSaleState = False
            ' On confirmation the current lines are held under the current sale ID, and the form
            ' is reset for a new sale.
            sBiz.bizSpPosSetGdsp(DsSpxs1, lblCzid.Text, lblJe.Text, frm.txtBz.Text)
            Me.InitFaceData()
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Returns -1 when the operator cancels and 0 when no held sale is selected. Otherwise it
    ''' returns what bizSpPosGetGdsp returns after loading the chosen sale into DsSpxs1.
    ''' </summary>
    Private Function GetGdSpxx() As Integer
        Dim iReturn As Integer
        Dim frmDisKeep As New DisKeep

        If frmDisKeep.ShowDialog = DialogResult.OK Then
            If frmDisKeep.dgMain.CurrentRowIndex < 0 Then
                iReturn = 0
                Return iReturn
            End If
            Dim strTmp As String
            ' The held sale's ID is read from the first column of the selected grid row, and it
            ' becomes this form's sale ID.
            strTmp = frmDisKeep.dgMain.Item(frmDisKeep.dgMain.CurrentRowIndex, 0).ToString
            Me.lblCzid.Text = strTmp
            iReturn = sBiz.bizSpPosGetGdsp(DsSpxs1, strTmp, iSpCount, dSpSum)
            ' The first line is selected and iCurLine is reset to match. The label is filled from
            ' dSpSum as updated by bizSpPosGetGdsp.
            dgMain.Select(0)
            iCurLine = 0
            Me.lblJe.Text = dSpSum.ToString
            Me.txtSl.Text = "1"
            bSaleState = True   ' the resumed sale is open until it is paid, held or cleared
        Else
            iReturn = -1
            Return iReturn

        End If

        Return iReturn
    End Function

    ''' <summary>
    ''' Applies a line-adding result to the form. The status text is always updated, but the grid,
    ''' totals and sale state change only when iReturn is above 0. The totals are taken from the
    ''' result instead of the form's own fields.
    ''' </summary>
    Private Sub RefreshForm(ByVal rltIn As clsTResult.rltSpxxPos)
        sbpStatus.Text = rltIn.strSaleStatus
        If rltIn.iReturn > 0 Then
            ' Mono's read-only DataGrid keeps its row list until the binding is refreshed
            CType(dgMain.BindingContext(dgMain.DataSource, dgMain.DataMember), CurrencyManager).Refresh()
            dgMain.Select(rltIn.iCurrentRowIndex)
            ' iCurLine is kept equal to the selected grid row.
            iCurLine = rltIn.iCurrentRowIndex
            bSaleState = True   ' a line was added: the sale is open until it is paid, held or cleared
            dSpSum = rltIn.dSpSum
            iSpCount = rltIn.iSpSl
            lblJe.Text = rltIn.dSpSum
            txtSl.Text = "1"
        End If
    End Sub
#End Region

End Class
