' Runs the application's startup sequence: make sure the database connection is usable, close the
' welcome form, show a login dialog, and then open the workspace that fits the logged-in user.
' Every login entry point shares one business object, sBiz, which is created from the database
' type and handed to each form before that form is shown. After a successful login the database is
' created and user rights are checked. AppType then chooses either the main form or the
' full-screen POS form. Closing that form ends the session, and the user's exit is traced.
Imports System.Windows.Forms
Imports bizSpxx.pub
Imports PCLASS_B001.pub
Imports wclSpxx
Imports wclUser

Imports wclUser.WLogin

Public Class clsTAppSpxx
    ''' <summary>
    ''' Shared by every form this class opens. IsDbConnectReady may replace it, so forms created
    ''' after that call receive the new instance.
    ''' </summary>
    Public sBiz As clsTBizSpxx

    Public Sub New(dtMeIn As EnumDbType)
        sBiz = New clsTBizSpxx(dtMeIn)
    End Sub

#Region "显示临时窗体"
    ''' <summary>
    ''' Fills the primary screen's width and leaves 28 pixels at the bottom. For example, a
    ''' 1920x1080 screen gives a 1920x1052 form.
    ''' </summary>
    Private Sub SetMainFormInfo_Pos(frmSpPos As frmSP_POS)
        frmSpPos.Left = 0
        frmSpPos.Top = 0
        frmSpPos.Width = Screen.PrimaryScreen.Bounds.Width
        frmSpPos.Height = Screen.PrimaryScreen.Bounds.Height - 28 '返回到桌面的按钮所在的区域高度是28
    End Sub

    '系统 数据库连接参数设定

    Private Function IsDbConnectReady(dtMeIn As EnumDbType) As Boolean
        ' The setup dialog appears only when the current connection is not ready. Any result other
        ' than OK returns False, so the login entry points exit before they close the welcome
        ' form.
        If Not sBiz.bizIsDbConnectReady() Then
            Dim frmDB As New frmDBSetup
            frmDB.sBiz = sBiz
            frmDB.StartPosition = FormStartPosition.CenterScreen

            If frmDB.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False
            frmDB.Close()

            '可能已经调整
            sBiz = New clsTBizSpxx(dtMeIn)
            ' Editions whose dialog does not save the connection use the tested one (strConn) for this session.
            If Not sBiz.bizIsDbConnectReady() Then sBiz.bizInitLocalConn(frmDB.strConn)
            Return True
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' initMainForm must receive sBiz before the form is shown modally. Exceptions are traced and
    ''' swallowed, so the caller still closes the login form and logs the exit.
    ''' </summary>
    Private Sub ShowMainForm()
        Try
            Dim frmMain As New frmMain
            frmMain.Hide()
            frmMain.initMainForm(sBiz)
            frmMain.ShowDialog()
            Exit Try
        Catch e As Exception
            clsTTrace.TraceError(e)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' The POS form gets sBiz and its screen geometry before being shown modally. Errors are traced
    ''' and swallowed, just as in ShowMainForm.
    ''' </summary>
    Private Sub ShowPosForm()
        Dim frmSpPos As New frmSP_POS
        frmSpPos.sBiz = sBiz
        SetMainFormInfo_Pos(frmSpPos)
        Try
            frmSpPos.ShowDialog()
        Catch e As Exception
            clsTTrace.TraceError(e)
        End Try
    End Sub
#End Region


#Region "显示登录窗体"

    ''' <summary>
    ''' frmWelcome is typed Object, so its Close call is late-bound.
    ''' </summary>
    Public Sub appShowWssmLogin(dtMe As EnumDbType, ByRef frmWelcome As Object)
        If Not IsDbConnectReady(dtMe) Then Exit Sub

        Dim frmLogin As New wclUser.WLogin
        frmLogin.sBiz = sBiz

        frmWelcome.Close()

        Dim Result = frmLogin.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            frmLogin.Hide()

            ' Runs after every successful login, before the rights check.
            sBiz.bizDbDataCreateDb() '所有的用户初始化时都需要创建数据库

            ' If the rights check fails, the method returns without closing the login form and
            ' without logging an exit.
            If Not sBiz.bizIsUserRightPassed() Then
                Exit Sub '证明是新建一个用户
            End If

            ' The login form's sBiz is the same instance as this class's sBiz. AppType values not
            ' listed here open no window but still reach the exit trace.
            Select Case frmLogin.sBiz.AppType
                Case EnumAppType.ShowWssmSystem
                    ShowMainForm()

                Case EnumAppType.ShowWssmPos
                    ShowPosForm()

            End Select

            frmLogin.Close()
            ' Logs the VV_ID of the user who just left their session.
            clsTTrace.TraceInformation("登陆", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "用户退出")
        Else
            ' Results other than OK and Cancel are not logged.
            If Result = Windows.Forms.DialogResult.Cancel Then
                clsTTrace.TraceInformation("登陆", "未知用户", "用户取消登陆")
            Else
                '其他情况，如果不可能出现的话，则这里的逻辑不能处理。

            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same sequence as appShowWssmLogin, using NLogin and the Nssm application types.
    ''' </summary>
    Public Sub appShowNssmLogin(dtMe As EnumDbType, ByRef frmWelcome As Form)
        If Not IsDbConnectReady(dtMe) Then Exit Sub

        Dim frmLogin As New NLogin
        frmLogin.sBiz = sBiz

        frmWelcome.Close()

        Dim Result = frmLogin.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            frmLogin.Hide()

            sBiz.bizDbDataCreateDb()

            If Not sBiz.bizIsUserRightPassed() Then
                Exit Sub '证明是新建一个用户
            End If


            Select Case frmLogin.sBiz.AppType
                Case EnumAppType.ShowNssmSystem
                    ShowMainForm()

                Case EnumAppType.ShowNssmPos

                    Dim frmSpPos As New frmSP_POS
                    frmSpPos.sBiz = sBiz
                    SetMainFormInfo_Pos(frmSpPos)

                    ShowPosForm()


            End Select

            frmLogin.Close()
            clsTTrace.TraceInformation("登陆", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "用户退出")
        Else
            If Result = Windows.Forms.DialogResult.Cancel Then
                clsTTrace.TraceInformation("登陆", "未知用户", "用户取消登陆")
            Else
                '其他情况，如果不可能出现的话，则这里的逻辑不能处理。

            End If
        End If
    End Sub


    Public Sub appShowSssmLogin(dtMe As EnumDbType, ByRef frmWelcome As Form)

        If Not IsDbConnectReady(dtMe) Then Exit Sub


        Dim frmLogin As New SLogin
        frmLogin.sBiz = sBiz

        frmWelcome.Close()

        Dim Result = frmLogin.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            frmLogin.Hide()

            sBiz.bizDbDataCreateDb()

            If Not sBiz.bizIsUserRightPassed() Then
                Exit Sub '证明是新建一个用户
            End If


            ' Console, system and front types all open the same main form. Only the POS type opens
            ' the full-screen POS form.
            Select Case frmLogin.sBiz.AppType

                '同一个模块，同样内容的程序，不同的功能。不要用模式来做！！！

                Case EnumAppType.ShowSssmConsole, EnumAppType.ShowSssmSystem, EnumAppType.ShowSssmFront

                    ShowMainForm()


                Case EnumAppType.ShowSssmPos

                    '当Mode=POS时，可能FrmWelcome是不显示的

                    Dim frmSpPos As New frmSP_POS
                    frmSpPos.sBiz = sBiz


                    ShowPosForm()


            End Select

            frmLogin.Close()
            clsTTrace.TraceInformation("登陆", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "用户退出")
        Else
            If Result = Windows.Forms.DialogResult.Cancel Then
                clsTTrace.TraceInformation("登陆", "未知用户", "用户取消登陆")
            Else
                '其他情况，如果不可能出现的话，则这里的逻辑不能处理。

            End If
        End If

    End Sub

    ''' <summary>
    ''' Has no AppType branching: once rights pass, it always opens the main form.
    ''' </summary>
    Public Sub appShowAdmLogin(dtMe As EnumDbType, ByRef frmWelcome As Form)
        If Not IsDbConnectReady(dtMe) Then Exit Sub

        Dim frmLogin As New WAdmLogin
        frmLogin.sBiz = sBiz

        frmWelcome.Close()

        Dim Result = frmLogin.ShowDialog()

        If Result = Windows.Forms.DialogResult.OK Then
            frmLogin.Hide()

            sBiz.bizDbDataCreateDb()

            If Not sBiz.bizIsUserRightPassed() Then
                Exit Sub
            End If

            ShowMainForm()

            frmLogin.Close()
            clsTTrace.TraceInformation("登陆", sBiz.sUserMod.gVvUserInfo.VV_ID.ToString, "用户退出")
        ElseIf Result = Windows.Forms.DialogResult.Cancel Then
            clsTTrace.TraceInformation("登陆", "未知用户", "用户取消登陆")
        End If
    End Sub
#End Region

End Class
