Imports libSpxx

''' <summary>
''' 参数添加: adds one code (code, name, memo) to the code table chosen in frmCSB (gTypeCode,
''' gTypeName). The caller reloads its list after the dialog closes.
''' </summary>
Public Class frmCSB_ADD
    Public gTypeCode, gTypeName As String
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmCSB_ADD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A table picked by name only (no code known yet) takes the code the table already uses.
        If String.IsNullOrEmpty(gTypeCode) AndAlso Not String.IsNullOrEmpty(gTypeName) Then
            gTypeCode = sBiz.sSpxxMod.sCsb.FindTypeCodeByName(gTypeName)
        End If
        lblTypeCode.Text = gTypeCode
        lblTypeName.Text = gTypeName
        txtParaCode.Text = ""
        txtParaName.Text = ""
        txtMemo.Text = ""
    End Sub

    ''' <summary>Returns False (and says why) when the entry cannot be stored.</summary>
    Private Function CheckInput() As Boolean
        If String.IsNullOrEmpty(gTypeCode) Then
            MsgBox("请选择参数类型", MsgBoxStyle.Information, "提示信息")
            Return False
        End If
        If txtParaCode.Text.Trim.Length = 0 Then
            MsgBox("参数代码不能为空", MsgBoxStyle.Information, "提示信息")
            txtParaCode.Focus()
            Return False
        End If
        If txtParaName.Text.Trim.Length = 0 Then
            MsgBox("参数名称不能为空", MsgBoxStyle.Information, "提示信息")
            txtParaName.Focus()
            Return False
        End If
        If sBiz.sSpxxMod.sCsb.IsExistByTypeCode(gTypeCode, txtParaCode.Text.Trim) Then
            MsgBox("参数代码已经存在:" & txtParaCode.Text.Trim, MsgBoxStyle.Information, "提示信息")
            txtParaCode.Focus()
            txtParaCode.SelectAll()
            Return False
        End If
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not CheckInput() Then Exit Sub

        Dim oDs As New dsCsb
        Dim oDr As dsCsb.参数表Row = oDs.参数表.New参数表Row
        oDr.CS_TypeCode = gTypeCode
        oDr.CS_TypeName = gTypeName
        oDr.CS_ParaCode = txtParaCode.Text.Trim
        oDr.CS_ParaName = txtParaName.Text.Trim
        oDr.CS_Memo = txtMemo.Text
        If sBiz.sSpxxMod.sCsb.InsertCsb(oDr) > 0 Then
            txtHelp.Text = "保存成功"
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            txtHelp.Text = "很抱歉,保存失败"
            MsgBox("很抱歉,保存失败", MsgBoxStyle.Information, "系统提示")
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
