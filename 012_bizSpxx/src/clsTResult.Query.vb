Namespace pub

    ''' <summary>
    ''' 会员、数据邮件的返回结果 (the other part of clsTResult, see clsTResult.vb).
    ''' </summary>
    Partial Public Class clsTResult

        ''' <summary>会员积分兑换</summary>
        Public Class rltHyxxHyjf
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

        ''' <summary>寄送商品信息(数据邮件)</summary>
        Public Class rltDmailSpxx
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

    End Class

End Namespace
