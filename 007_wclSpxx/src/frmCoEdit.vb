Imports libSpxx

''' <summary>
''' 修改联系人: edits the contact or supplier handed over in dsVVInfoIn (a copy of one VVINFO row).
''' The stored row is replaced by the edited one (same VV number); the caller reloads its list after
''' the dialog closes.
''' </summary>
Public Class frmCoEdit
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Shared with the caller: after a successful save its first row holds the edited values.
    ''' </summary>
    Public dsVVInfoIn As dsVVInfo

    ''' <summary>
    ''' The first row of dsVVInfoIn while the form is shown, or Nothing when there was none; btnSave
    ''' uses it as the source of both the edit and the backup.
    ''' </summary>
    Private rowOld As dsVVInfo.VVINFORow

    Private Shared Function GetText(ByVal row As DataRow, ByVal strCol As String) As String
        If row.IsNull(strCol) Then Return ""
        Return row(strCol).ToString
    End Function

    ''' <summary>
    ''' A null flag reads as not set; 1 is set, and any other number is not.
    ''' </summary>
    Private Shared Function IsSet(ByVal row As DataRow, ByVal strCol As String) As Boolean
        Return Not row.IsNull(strCol) AndAlso CInt(row(strCol)) = 1
    End Function

    Private Sub frmCoEdit_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Return
        ' Reset on each showing so an earlier row cannot be saved again; with no row the save
        ' button is disabled and no box is refilled.
        rowOld = Nothing
        If IsNothing(dsVVInfoIn) OrElse dsVVInfoIn.VVINFO.Rows.Count = 0 Then
            tssHelp.Text = "没有要修改的联系人"
            btnSave.Enabled = False
            Return
        End If
        rowOld = dsVVInfoIn.VVINFO(0)
        btnSave.Enabled = True
        lblVVID.Text = GetText(rowOld, "VV_ID")
        txtCoName.Text = GetText(rowOld, "CO_NAME")
        txtVVName.Text = GetText(rowOld, "VV_NAME")
        txtMobile.Text = GetText(rowOld, "VV_MOBILE")
        txtTel.Text = GetText(rowOld, "VV_TEL")
        txtMail.Text = GetText(rowOld, "VV_MAIL")
        txtCont.Text = GetText(rowOld, "CONT")
        txtCoAddr.Text = GetText(rowOld, "CO_ADDR")
        txtCoBusi.Text = GetText(rowOld, "CO_BUSI")
        txtCoDuty.Text = GetText(rowOld, "CO_DUTY")
        txtCoBank.Text = GetText(rowOld, "CO_BANK")
        txtCoBankAccount.Text = GetText(rowOld, "CO_BANKACCOUNT")
        txtCoWeb.Text = GetText(rowOld, "CO_WEB")
        ckbSupplier.Checked = IsSet(rowOld, "IS_SUPPLIER")
        ckbProducer.Checked = IsSet(rowOld, "IS_PRODUCER")
        tssHelp.Text = "修改后点击保存"
    End Sub

    Private Function CheckInput() As Boolean
        ' Supplier and producer need a company name; a plain contact needs at least a contact name
        ' or a company name; the mail address is checked only when one was typed.
        If (ckbSupplier.Checked OrElse ckbProducer.Checked) AndAlso txtCoName.Text.Trim = "" Then
            MsgBox("供应商的商户名称不能为空", MsgBoxStyle.Information, "提示")
            txtCoName.Focus()
            Return False
        End If
        If txtCoName.Text.Trim = "" AndAlso txtVVName.Text.Trim = "" Then
            MsgBox("联系人和商户名称不能都为空", MsgBoxStyle.Information, "提示")
            txtVVName.Focus()
            Return False
        End If
        If txtMail.Text.Trim <> "" AndAlso Not sBiz.sMail.IsValidEmail(txtMail.Text.Trim) Then
            MsgBox("邮箱格式不正确", MsgBoxStyle.Information, "提示")
            txtMail.Focus()
            txtMail.SelectAll()
            Return False
        End If
        ' The duplicate test runs only when the company name changed, so an unchanged supplier is
        ' not reported as its own duplicate.
        If (ckbSupplier.Checked OrElse ckbProducer.Checked) AndAlso txtCoName.Text.Trim <> GetText(rowOld, "CO_NAME") _
            AndAlso sBiz.sSpxxMod.sSpxx.IsExistVVInfoByCoName(txtCoName.Text.Trim) Then
            MsgBox("该供应商已经存在:" & txtCoName.Text.Trim, MsgBoxStyle.Information, "提示")
            txtCoName.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Removes the stored row of rowIn: by VV number and company, or by company alone.</summary>
    Private Function DeleteStored(ByVal rowIn As DataRow) As Integer
        ' Without a VV number the row is removed by company name alone; the count is passed
        ' through, and a negative value marks a failure.
        If rowIn.IsNull("VV_ID") Then
            Return sBiz.sSpxxMod.sSpxx.DelVVInfoByCoName(GetText(rowIn, "CO_NAME"))
        End If
        Return sBiz.sSpxxMod.sSpxx.DelVVInfoByVVIdAndCoName(rowIn("VV_ID").ToString, GetText(rowIn, "CO_NAME"))
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If IsNothing(rowOld) OrElse Not CheckInput() Then Return
        Try
            Dim ds As New dsVVInfo
            Dim rowNew As dsVVInfo.VVINFORow = ds.VVINFO.NewVVINFORow
            ' rowBack is an untouched copy of the stored values, kept to put the entry back if the
            ' edited row is refused.
            Dim rowBack As dsVVInfo.VVINFORow = ds.VVINFO.NewVVINFORow
            ' ItemArray copies every column, so VV_ID, CZY, CRDATE and, unless changed below, the
            ' flags carry over.
            rowNew.ItemArray = rowOld.ItemArray
            rowBack.ItemArray = rowOld.ItemArray
            rowNew.CO_NAME = txtCoName.Text.Trim
            rowNew.VV_NAME = txtVVName.Text.Trim
            rowNew.VV_MOBILE = txtMobile.Text.Trim
            rowNew.VV_TEL = txtTel.Text.Trim
            rowNew.VV_MAIL = txtMail.Text.Trim
            rowNew.CONT = txtCont.Text.Trim
            rowNew.CO_ADDR = txtCoAddr.Text.Trim
            rowNew.CO_BUSI = txtCoBusi.Text.Trim
            rowNew.CO_DUTY = txtCoDuty.Text.Trim
            rowNew.CO_BANK = txtCoBank.Text.Trim
            rowNew.CO_BANKACCOUNT = txtCoBankAccount.Text.Trim
            rowNew.CO_WEB = txtCoWeb.Text.Trim
            ' An unclassified entry (both flags empty) stays so unless a box was changed.
            If ckbSupplier.Checked <> IsSet(rowOld, "IS_SUPPLIER") OrElse ckbProducer.Checked <> IsSet(rowOld, "IS_PRODUCER") Then
                rowNew.IS_SUPPLIER = If(ckbSupplier.Checked, CByte(1), CByte(0))
                rowNew.IS_PRODUCER = If(ckbProducer.Checked, CByte(1), CByte(0))
            End If
            ' The library has no update of VVINFO: the stored row is replaced, and put back when
            ' the edited one cannot be stored.
            If DeleteStored(rowOld) < 0 Then
                MsgBox("保存失败", MsgBoxStyle.Information, "提示")
                Return
            End If
            ' A delete count of zero does not stop the save, so the edited row is stored even when
            ' no stored row matched.
            If sBiz.sSpxxMod.sSpxx.InsertVVInfoByRow(rowNew) > 0 Then
                sBiz.sLog.AddLog("修改联系人:" & GetText(rowNew, "VV_ID"), sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, rowNew.CO_NAME)
                ' Copies the stored values into the caller's row, so its dataset shows the edit
                ' without reading again.
                rowOld.ItemArray = rowNew.ItemArray
                tssHelp.Text = "保存成功"
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' The edited row was refused after the old one was deleted, so rowBack stores the
                ' previous values again.
                sBiz.sSpxxMod.sSpxx.InsertVVInfoByRow(rowBack)
                MsgBox("保存失败", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            ' An exception is traced and shown, and the dialog stays open.
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
            MsgBox("出错了:" & ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
