''' <summary>
''' 关于: product name, edition and version from sBiz.AppInfo. Opened as a tab from the help menu
''' and as a dialog from the POS.
''' </summary>
Public Class frmAbout
    Public sBiz As bizSpxx.pub.clsTBizSpxx

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAppName.Text = sBiz.AppInfo.strAppName
        lblVerType.Text = "版本类型:" & sBiz.AppInfo.sAppName & sBiz.AppInfo.sVerType
        lblVersion.Text = "版本号:" & sBiz.AppInfo.strProductVer
        lblDbType.Text = "数据库:" & sBiz.AppInfo.strDbType
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
