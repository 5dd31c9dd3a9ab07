' Shows the login dialog for the application. On load it fills the user combo box and the option
' buttons from defaults supplied by sBiz. OK hands the typed account, password, option states and
' a retry counter to sBiz, and the answer becomes the dialog result. The registration and
' password-recovery links open child dialogs that feed the account they produce back into the
' combo box. The caller assigns sBiz before the form loads, since every handler reaches the
' backend through it.
Imports System.Configuration '用于应用程序配置的基类和支持类
Imports System.Drawing

Public Class SLogin

#Region "变量"
    Public sBiz As bizSpxx.pub.clsTBizSpxx


    ''' <summary>
    ''' Kept at form level so the same counter goes to every password check made while the dialog
    ''' stays open.
    ''' </summary>
    Private iRetryCount As Integer = 0

    Private strVVUserRange As String()  '所有管辖的用户帐号范围(VV编号的范围)
    Private strVVUserID As String = ""  '用户帐号ID(VV编号)
    Private strVVUserInfos As New Hashtable


    Private strVVCoRange As String()    '所有管辖的公司帐号范围(用户ID的范围)
    Private strVVCoID As String


#End Region

#Region "VV登录"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The returned value becomes the dialog result, so a result other than None closes the
        ' modal form and None keeps it open for another try.
        DialogResult = sBiz.bizUserIsPwdChkPassed(Nothing, cbxUser.Items, "0", cbxUser.Text, txtPass.Text, _
                                                   rbtFront.Checked, rbtFRE.Checked, rbtNOR.Checked, rbtVIP.Checked, iRetryCount, ProductVersion)


    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

#Region "注册"
    Private Sub lblReg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblReg.LinkClicked
        Dim myFrm As frmMemRegV2

        If sBiz.IsDbReady Then
            myFrm = New frmMemRegV2
            myFrm.Owner = Me
            myFrm.sBiz = sBiz
            myFrm.ShowDialog()

            ' Text comparison, so an empty box from a cancelled registration ("" < "00000") is
            ' skipped, while "10001" passes and is selected.
            If myFrm.txtVV.Text > "00000" Then
                '注意用户ID登录的时候需要同时在用户登录下拉框中将该VV用户自动添加到下拉框中
                If cbxUser.Items.Contains(myFrm.txtVV.Text) = False Then
                    cbxUser.Items.Add(myFrm.txtVV.Text)
                End If
                cbxUser.Text = myFrm.txtVV.Text
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            myFrm.Dispose()
        End If

    End Sub
#End Region

#Region "取回密码"
    Private Sub lblGetPwd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGetPwd.LinkClicked

        Dim myFrm As frmPassForget
        If sBiz.IsDbReady Then
            myFrm = New frmPassForget
            myFrm.Owner = Me
            myFrm.sBiz = sBiz
            ' The combo box changes only when recovery ends with OK; the trimmed mobile number
            ' becomes the login account.
            If myFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                cbxUser.Text = myFrm.txtMobile.Text.Trim
                If Not cbxUser.Items.Contains(myFrm.txtMobile.Text.Trim) Then
                    cbxUser.Items.Add(myFrm.txtMobile.Text.Trim)
                End If
            End If
            myFrm.Dispose()
        End If
    End Sub
#End Region


    Private Sub txtPass_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the password box submits the login directly instead of moving focus.
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub SLogin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Elsewhere, Enter is swallowed and turned into Tab so it moves to the next control.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub SLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myLoginInfo As New bizSpxx.pub.clsTResult.rltLoginInfo

        ' On any failure the controls keep their designer defaults and the dialog still opens.
        Try
            myLoginInfo = sBiz.bizUserGetDefaultValues(Nothing, cbxUser.Items)

            cbxUser.Text = myLoginInfo.strVVUserID
            rbtBack.Checked = myLoginInfo.bBackChecked
            rbtFront.Checked = myLoginInfo.bFrontChecked

            rbtFRE.Checked = myLoginInfo.bFreChecked
            rbtNOR.Checked = myLoginInfo.bNorChecked
            rbtVIP.Checked = myLoginInfo.bVipChecked

        Catch ex As Exception
            'Do Nothing
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "SPOS.chm", HelpNavigator.KeywordIndex, "用户登陆")
    End Sub

    Private Sub rbtFront_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtFront.CheckedChanged
        ' The kind group is locked in front mode, but its option states are still passed to the
        ' password check.
        If rbtFront.Checked = True Then
            gbxKind.Enabled = False
        Else
            gbxKind.Enabled = True
        End If
    End Sub
End Class
