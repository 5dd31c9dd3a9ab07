Imports bizSpxx.pub
Imports libUser

''' <summary>
''' 我的信息: the logged-in VV user's own account (VVUSERS), grade, sales left to the next grade,
''' VV coins and company (VVCOINFO). Opened as a tab by the main window (clsTForms) and as a dialog
''' by the till. Read-only.
''' </summary>
Public Class frmMyInfo

    ''' <summary>Must be set before the form is shown.</summary>
    Public sBiz As clsTBizSpxx
    Public DsVVUserInfo1 As dsVVUserInfo

    Private Sub frmMyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowMyInfo()
    End Sub

    ''' <summary>
    ''' Reads the account afresh from the network server when it is reachable; otherwise shows the
    ''' row kept at login.
    ''' </summary>
    Private Sub ShowMyInfo()
        Dim rowVV As DataRow = Nothing
        Try
            If sBiz.IsDbReady Then
                DsVVUserInfo1 = sBiz.sUserMod.sVVUser.GetVVUserInfoByVVId(New dsVVUserInfo, sBiz.sUserMod.gVVUserID)
            End If
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try

        If Not IsNothing(DsVVUserInfo1) AndAlso DsVVUserInfo1.VVUSERS.Count > 0 Then
            rowVV = DsVVUserInfo1.VVUSERS(0)
        ElseIf Not IsNothing(sBiz.sUserMod.gVvUserInfo) Then
            rowVV = sBiz.sUserMod.gVvUserInfo
        End If
        If IsNothing(rowVV) Then
            gbxMain.Text = "未登录VV用户"
            Exit Sub
        End If

        lblVV_ID.Text = GetText(rowVV, "VV_ID")
        lblVV_NAME.Text = GetText(rowVV, "VV_NAME")
        lblVV_MOBILE.Text = GetText(rowVV, "VV_MOBILE")
        lblVV_TEL.Text = GetText(rowVV, "VV_TEL")
        lblVV_MAIL.Text = GetText(rowVV, "VV_MAIL")
        lblGRADE.Text = GetText(rowVV, "GRADE")
        lblREMAIN.Text = GetText(rowVV, "REMAIN")
        lblGOLDS.Text = GetText(rowVV, "GOLDS")
        If Not IsNothing(DsVVUserInfo1) AndAlso DsVVUserInfo1.VVCOINFO.Count > 0 Then
            lblCO_NAME.Text = GetText(DsVVUserInfo1.VVCOINFO(0), "CO_NAME")
        End If
        Me.Text = "我的信息-" & lblVV_NAME.Text & "(" & lblVV_ID.Text & ")"
    End Sub

    ''' <summary>"" for a missing column or a NULL value.</summary>
    Private Function GetText(ByVal row As DataRow, ByVal strCol As String) As String
        If Not row.Table.Columns.Contains(strCol) OrElse row.IsNull(strCol) Then Return ""
        Return row(strCol).ToString
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
