Namespace pub

    ''' <summary>
    ''' 业务处理的返回结果: one nested class per kind of result, created with New and read field by
    ''' field by the forms. Partial: the goods/POS and query results stand in clsTResult.Goods.vb
    ''' and clsTResult.Query.vb.
    ''' </summary>
    Partial Public Class clsTResult

        ''' <summary>登录窗体的默认值(上次的单位、用户、前台/后台与版本)</summary>
        Public Class rltLoginInfo
            Public strVVCoID As String = ""
            Public strVVUserID As String = ""
            Public bBackChecked As Boolean = True
            Public bFrontChecked As Boolean = False
            Public bFreChecked As Boolean = False
            Public bNorChecked As Boolean = True
            Public bVipChecked As Boolean = False
        End Class

        ''' <summary>VV用户注册</summary>
        Public Class rltUserReg
            Public strVVID As String = ""
            Public strReturn As String = ""
            Public bSubmitEnable As Boolean = True
        End Class

        ''' <summary>短信发送</summary>
        Public Class rltSmsSend
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

        ''' <summary>邮件发送</summary>
        Public Class rltMailSend
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

        ''' <summary>软件注册检查: 窗体标题及是否打开注册窗体</summary>
        Public Class rltSoftReg
            Public iSoftReg As Integer = 0
            Public strFormText As String = ""
            Public bShowRegForm As Boolean = False
        End Class

        ''' <summary>下载文件(升级)</summary>
        Public Class rltDownFile
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

        ''' <summary>通用返回</summary>
        Public Class rltCommon
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

    End Class

End Namespace
