Namespace pub

    ''' <summary>
    ''' 商品、POS、库存、采购的返回结果 (the other part of clsTResult, see clsTResult.vb).
    ''' </summary>
    Partial Public Class clsTResult

        ''' <summary>POS扫码/加行的结果: 下一步(选择商品、输入价格)、当前行、合计、状态</summary>
        Public Class rltSpxxPos
            ''' <summary>
            ''' Both flags start False, so a result the caller leaves untouched asks the form for
            ''' neither the selection step nor the price step.
            ''' </summary>
            Public bShowSpxxSelect As Boolean = False
            Public bShowSpxxPrice As Boolean = False
            Public strSaleStatus As String = ""
            ''' <summary>
            ''' These numbers all start at zero; the count is a whole Integer while the sum is a
            ''' Decimal, so a fractional quantity cannot be carried in iSpSl.
            ''' </summary>
            Public iReturn As Integer = 0
            Public iCurrentRowIndex As Integer = 0
            Public iSpSl As Integer = 0
            Public dSpSum As Decimal = 0
        End Class

        ''' <summary>POS收款保存: 是否打印销售单, 状态栏文字</summary>
        Public Class rltSpxxPosSave
            Public iReturn As Integer = 0
            ''' <summary>
            ''' Starts False, so no sales slip is asked for unless the save sets it.
            ''' </summary>
            Public bPrintBig As Boolean = False
            Public strReturn As String = ""
        End Class

        ''' <summary>商品信息查询: 没有找到时是否打开商品录入</summary>
        Public Class rltSpxxBdjg
            Public iReturn As Integer = 0
            ''' <summary>
            ''' Starts False, so opening the goods entry form is asked for only when the lookup sets
            ''' it.
            ''' </summary>
            Public bShowAddSpxx As Boolean = False
        End Class

        ''' <summary>报损报溢保存</summary>
        Public Class rltSpbsSave
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

        ''' <summary>一个商品的基本信息及当前库存(文字)</summary>
        Public Class rltSpxxSpxx
            Public iReturn As Integer = 0
            ''' <summary>
            ''' Every field after iReturn is a String that starts as "", so the caller gets text to
            ''' show, not numbers to compute with, and must allow for an empty value.
            ''' </summary>
            Public strSptm As String = ""
            Public strSpjm As String = ""
            Public strSpmc As String = ""
            Public strCkjj As String = ""
            Public strKcsl As String = ""
            Public strSccs As String = ""
            Public strSpdw As String = ""
            Public strScjj As String = ""
        End Class

        ''' <summary>从远程商品库下载商品</summary>
        Public Class rltSpxxDownload
            Public iReturn As Integer = 0
            Public strReturn As String = ""
        End Class

    End Class

End Namespace
