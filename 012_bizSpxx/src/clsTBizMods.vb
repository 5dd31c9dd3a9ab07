Imports PCLASS_B001.pub

Namespace pub

    ''' <summary>
    ''' 商品模块: the goods library objects the screens reach as sBiz.sSpxxMod.*; all of them work
    ''' on the connections clsTBizSpxx opens.
    ''' </summary>
    Public Class clsTSpxxMod
        ''' <summary>本地商品、库存、销售、会员、联系人</summary>
        Public sSpxx As libSpxx.clsTSpxx
        ''' <summary>本地参数表</summary>
        Public sCsb As libSpxx.clsTCsb
        ''' <summary>顾客显示屏(LED)及钱箱</summary>
        Public sLedShow As libSpxx.clsTLED
        ''' <summary>远程商品库</summary>
        Public sGSpxx As libGSpxx.Gspxx.clsTGSpxx
        ''' <summary>远程全局参数(预定义的数据库连接)</summary>
        Public sGCsb As libGSpxx.pub.clsTGCsb
    End Class

    ''' <summary>
    ''' 用户模块: the VV account service and the logged-in user.
    ''' </summary>
    Public Class clsTUserMod
        ''' <summary>VV用户中心(注册、短信、数据邮件、注册码)</summary>
        Public sVVUser As libUser.clsTVVReg
        ''' <summary>当前登录的VV用户(VVUSERS行); Nothing before the login</summary>
        Public gVvUserInfo As libUser.dsVVUserInfo.VVUSERSRow
        ''' <summary>当前登录的VV编号</summary>
        Public gVVUserID As String = ""
        ''' <summary>当前单位编号(CO_ID), "0" when none was chosen</summary>
        Public gVvCoId As String = "0"
    End Class

    ''' <summary>
    ''' 程序信息: names, edition and version shown in titles and status bars, and the registration
    ''' state (1 registered, 0 not registered, below 0 a stored code that does not pass).
    ''' </summary>
    Public Class clsTAppInfo
        Public sAppName As String = ""
        Public sVerType As String = ""
        Public strProductVer As String = ""
        Public strDbType As String = ""
        Public strAppName As String = ""
        Public iSoftReg As Integer = 0
        Public iMsgCount As Integer = 0
        Public iTalkCount As Integer = 0
    End Class

End Namespace
