Imports libSpxx

''' <summary>
''' 添加供应商: a supplier or producer with its contact person and company details, stored as a
''' VVINFO row (a local VV number is given by the library). The caller reloads its contacts after
''' the dialog closes.
''' </summary>
Public Class frmCoAdd
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmCoAdd_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The caller shows the same instance again for the next supplier: start empty.
        If Me.Visible Then
            ' Clears every entry box each time the form becomes visible and presets supplier only,
            ' so a reused instance shows nothing of the previous supplier and opens with one type
            ' set.
            For Each txt As TextBox In New TextBox() {txtCoName, txtVVName, txtMobile, txtTel, txtMail, txtCont, txtCoAddr, txtCoBusi, txtCoDuty, txtCoBank, txtCoBankAccount, txtCoWeb}
                txt.Text = ""
            Next
            ckbSupplier.Checked = True
            ckbProducer.Checked = False
            tssHelp.Text = "带*号的为必填项"
            txtCoName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks in this order and stops at the first failure, with focus on that field: a company
    ''' name, at least one of the two types, a mail address only when one was typed, and a company
    ''' name not yet stored in VVINFO.
    ''' </summary>
    Private Function CheckInput() As Boolean
        If txtCoName.Text.Trim = "" Then
            MsgBox("商户名称不能为空", MsgBoxStyle.Information, "提示")
            txtCoName.Focus()
            Return False
        End If
        If Not ckbSupplier.Checked AndAlso Not ckbProducer.Checked Then
            MsgBox("请选择供应商或生产商", MsgBoxStyle.Information, "提示")
            Return False
        End If
        If txtMail.Text.Trim <> "" AndAlso Not sBiz.sMail.IsValidEmail(txtMail.Text.Trim) Then
            MsgBox("邮箱格式不正确", MsgBoxStyle.Information, "提示")
            txtMail.Focus()
            txtMail.SelectAll()
            Return False
        End If
        If sBiz.sSpxxMod.sSpxx.IsExistVVInfoByCoName(txtCoName.Text.Trim) Then
            MsgBox("该供应商已经存在:" & txtCoName.Text.Trim, MsgBoxStyle.Information, "提示")
            txtCoName.Focus()
            txtCoName.SelectAll()
            Return False
        End If
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not CheckInput() Then Return
        Try
            Dim ds As New dsVVInfo
            Dim row As dsVVInfo.VVINFORow = ds.VVINFO.NewVVINFORow
            ' Every text is trimmed before storing, and an empty box gives an empty string rather
            ' than a null.
            row.CO_NAME = txtCoName.Text.Trim
            row.VV_NAME = txtVVName.Text.Trim
            row.VV_MOBILE = txtMobile.Text.Trim
            row.VV_TEL = txtTel.Text.Trim
            row.VV_MAIL = txtMail.Text.Trim
            row.CONT = txtCont.Text.Trim
            row.CO_ADDR = txtCoAddr.Text.Trim
            row.CO_BUSI = txtCoBusi.Text.Trim
            row.CO_DUTY = txtCoDuty.Text.Trim
            row.CO_BANK = txtCoBank.Text.Trim
            row.CO_BANKACCOUNT = txtCoBankAccount.Text.Trim
            row.CO_WEB = txtCoWeb.Text.Trim
            ' A new entry is never a store; each checkbox becomes 1 or 0, and CZY records the VV
            ' number of the signed-in user as text.
            row.IS_STORE = 0
            row.IS_SUPPLIER = If(ckbSupplier.Checked, CByte(1), CByte(0))
            row.IS_PRODUCER = If(ckbProducer.Checked, CByte(1), CByte(0))
            row.CZY = sBiz.sUserMod.gVvUserInfo.VV_ID.ToString
            row.CRDATE = Now
            ds.VVINFO.AddVVINFORow(row)
            ' InsertVVInfo gives the row a free local VV number before storing it.
            If sBiz.sSpxxMod.sSpxx.InsertVVInfo(ds) > 0 Then
                ' Only a positive count from InsertVVInfo counts as stored; then the addition is
                ' logged and the OK result closes the dialog.
                sBiz.sLog.AddLog("添加供应商:" & row.CO_NAME, sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "")
                tssHelp.Text = "已添加供应商:" & row.CO_NAME
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' On zero or less the dialog stays open with the entries kept, so the user can
                ' correct them and save again.
                MsgBox("添加失败", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            ' An exception is traced and shown, and the dialog stays open.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Cancel closes the dialog without storing anything.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
