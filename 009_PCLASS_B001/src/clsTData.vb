Namespace pub

    ''' <summary>数据定义: the column definition libSpxx compares and creates tables by.</summary>
    Public Class clsTData

        ''' <summary>One column: table, field, ADO type name (advarchar ...), length, precision, scale.</summary>
        Public Structure stTableDefine
            Public strTableName As String
            Public strFieldName As String
            Public strTypeName As String
            Public strTypeLen As String
            Public strTypePrec As String
            Public strTypeScale As String
        End Structure

    End Class

End Namespace
