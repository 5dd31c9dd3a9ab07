Namespace pub

    ''' <summary>
    ''' 文件读写 and 拼音/数字转换 helpers. libSpxx (clsTSpxx.6.vb) imports both types but calls none
    ''' of their members, so they hold none.
    ''' </summary>
    Public NotInheritable Class clsTFileIO
        Private Sub New()
        End Sub
    End Class

    Public NotInheritable Class clsPTSz
        Private Sub New()
        End Sub
    End Class

End Namespace
