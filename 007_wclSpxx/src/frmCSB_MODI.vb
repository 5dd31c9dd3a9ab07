' Dialog that edits one parameter record. The caller sets the public g-fields and sBiz before
' showing it, and Load copies those fields into the controls. The modify button checks the name,
' builds a parameter row from the controls and passes it to UpdateCsb; a positive result closes
' the dialog with OK.
Imports libSpxx
Public Class frmCSB_MODI
    Public gTypeCode, gTypeName, gParaCode, gParaName, gParaMemo As String
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    Private Sub frmCSB_MODI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get Info
        lblTypeName.Text = gTypeName
        lblTypeCode.Text = gTypeCode
        txtParaCode.Text = gParaCode
        txtParaName.Text = gParaName
        txtMemo.Text = gParaMemo
    End Sub
    ''' <summary>
    ''' Returns True when the input is invalid, meaning a blank or whitespace-only name, so the
    ''' caller stops on True.
    ''' </summary>
    Private Function CheckInput() As Boolean
        If txtParaName.Text.Trim.Length = 0 Then
            MsgBox("参数名不能为空:", MsgBoxStyle.Information, "提示信息")
            Return True
        End If
        Return False
    End Function
    Private Sub btnModi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModi.Click
        Dim dataValue As Boolean
        dataValue = CheckInput()
        If dataValue Then Exit Sub

        Dim oDs As libSpxx.dsCsb
        Dim oDr As libSpxx.dsCsb.参数表Row
        oDs = New dsCsb
        ' The row comes from a new, empty dataset and is passed on without being added to its
        ' table.
        oDr = oDs.参数表.New参数表Row
        oDr.CS_TypeCode = lblTypeCode.Text
        oDr.CS_TypeName = lblTypeName.Text
        oDr.CS_ParaCode = txtParaCode.Text
        oDr.CS_ParaName = txtParaName.Text
        oDr.CS_Memo = txtMemo.Text
        ' A result above zero, such as 1, counts as saved; 0 keeps the form open and shows the
        ' failure message.
        dataValue = sBiz.sSpxxMod.sCsb.UpdateCsb(oDr) > 0
        If dataValue Then
            txtHelp.Text = "保存成功"
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            txtHelp.Text = "很抱歉,保存失败"
            MsgBox("很抱歉,保存失败", MsgBoxStyle.Information, "系统提示")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' DialogResult is not set here, so a modal caller sees Cancel rather than OK.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Public Sub New()
        MyBase.New()
        '此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub
End Class
