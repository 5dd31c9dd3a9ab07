''' <summary>
''' Loads contacts that have a mobile number into a grid when the form opens, and sends the typed
''' SMS using the current user's VV_ID and VV_PWD; sBiz must be set before the form loads.
''' </summary>
Public Class frmVVSms
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub btnSendSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSms.Click
        ' The string returned by SendSms is shown as-is in the status label.
        tssHelp.Text = sBiz.sUserMod.sVVUser.SendSms(txtSms.Text, txtMobile.Text, sBiz.sUserMod.gVvUserInfo.VV_ID, sBiz.sUserMod.gVvUserInfo.VV_PWD)
    End Sub

    Private Sub frmVVSms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getFriendList()
    End Sub
    Private Sub getFriendList()
        Try
            ' The filter clause treats NULL and empty VV_MOBILE alike, so both are excluded; any
            ' failure is only traced and the grid stays unbound.
            DsVVInfo1 = sBiz.sSpxxMod.sSpxx.GetVVInfo(DsVVInfo1, " and ISNULL(VV_MOBILE,'')<>'' ")
            DataGridView2.DataSource = DsVVInfo1
            DataGridView2.DataMember = "VVINFO"
        Catch ex As Exception
            PCLASS_B001.pub.clsTTrace.TraceError(ex)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
