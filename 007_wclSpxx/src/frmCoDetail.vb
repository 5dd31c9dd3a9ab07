Imports libSpxx

''' <summary>
''' 供应商资料: shows a supplier (company details and its contact persons). The caller fills
''' DsVVInfo1 with the VVINFO rows of the company (GetVVInfoByCoName) and sets the title before
''' showing; a kept instance is refilled and shown again for the next supplier.
''' </summary>
Public Class frmCoDetail
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Shared Function GetText(ByVal row As DataRow, ByVal strCol As String) As String
        If row.IsNull(strCol) Then Return ""
        Return row(strCol).ToString
    End Function

    Private Sub frmCoDetail_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Return
        If IsNothing(DsVVInfo1) Then DsVVInfo1 = New dsVVInfo
        ' The caller may have put another dataset in DsVVInfo1: bind to the one it holds now.
        BindingSource1.DataSource = DsVVInfo1
        BindingSource1.DataMember = "VVINFO"
        BindingSource1.ResetBindings(False)
        For Each txt As TextBox In New TextBox() {txtCoName, txtCoType, txtCoAddr, txtCoBusi, txtCoDuty, txtCoBank, txtCoBankAccount, txtCoWeb}
            txt.Text = ""
        Next
        If DsVVInfo1.VVINFO.Rows.Count = 0 Then
            tssHelp.Text = "没有该供应商的资料"
            Return
        End If
        Dim row As DataRow = DsVVInfo1.VVINFO.Rows(0)
        txtCoName.Text = GetText(row, "CO_NAME")
        Dim strType As String = ""
        If GetText(row, "IS_SUPPLIER") = "1" Then strType = "供应商 "
        If GetText(row, "IS_PRODUCER") = "1" Then strType &= "生产商"
        txtCoType.Text = strType.Trim
        txtCoAddr.Text = GetText(row, "CO_ADDR")
        txtCoBusi.Text = GetText(row, "CO_BUSI")
        txtCoDuty.Text = GetText(row, "CO_DUTY")
        txtCoBank.Text = GetText(row, "CO_BANK")
        txtCoBankAccount.Text = GetText(row, "CO_BANKACCOUNT")
        txtCoWeb.Text = GetText(row, "CO_WEB")
        tssHelp.Text = "联系人:" & DsVVInfo1.VVINFO.Rows.Count & "位"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
