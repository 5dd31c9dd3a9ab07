''' <summary>
''' DataSets of the remote goods library (远程商品库). dsGSpxxClick, dsGSpxxLbtj and dsGSplbSpxx are
''' bound by table name in the goods download screen; dsGSpxx carries remote goods rows (VW_SPXX)
''' whose typed members libSpxx.clsTSpxx.GetRemoteVwSpxxRowToLocal reads.
''' </summary>
Public Class dsGSpxxClick
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        DataSetName = "dsGSpxxClick"
        ' The table name must match the name clsTGSpxx passes to FillTable, which clears the table
        ' by that name first and fills it by that name. Any other name makes Tables(strTable)
        ' return Nothing, and Clear then fails.
        Dim t As New DataTable("VW_GSPXX_CLICK")
        t.Columns.Add("SPTM", GetType(String))
        t.Columns.Add("SPMC", GetType(String))
        t.Columns.Add("SPLB", GetType(String))
        t.Columns.Add("CLICKCOUNTS", GetType(Integer))
        Tables.Add(t)
    End Sub

    ''' <summary>
    ''' Looks the table up by name on each call. It returns a plain DataTable, so callers read
    ''' columns by name.
    ''' </summary>
    Public ReadOnly Property VW_GSPXX_CLICK() As DataTable
        Get
            Return Tables("VW_GSPXX_CLICK")
        End Get
    End Property
End Class

Public Class dsGSpxxLbtj
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        DataSetName = "dsGSpxxLbtj"
        Dim t As New DataTable("VW_GSPXX_LBTJ")
        t.Columns.Add("SPLB", GetType(String))
        t.Columns.Add("DCOUNT", GetType(Integer))
        Tables.Add(t)
    End Sub

    Public ReadOnly Property VW_GSPXX_LBTJ() As DataTable
        Get
            Return Tables("VW_GSPXX_LBTJ")
        End Get
    End Property
End Class

Public Class dsGSplbSpxx
    Inherits DataSet

    Public Sub New()
        MyBase.New()
        DataSetName = "dsGSplbSpxx"
        Dim t As New DataTable("DICT_SPLB")
        ' Short holds category ids from -32768 to 32767.
        t.Columns.Add("SPLBID", GetType(Short))
        t.Columns.Add("SPLB", GetType(String))
        Tables.Add(t)
    End Sub

    Public ReadOnly Property DICT_SPLB() As DataTable
        Get
            Return Tables("DICT_SPLB")
        End Get
    End Property
End Class

Public Class dsGSpxx
    Inherits DataSet

    ''' <summary>
    ''' The field keeps the typed instance that the constructor added to Tables. VW_SPXX then hands
    ''' out that same table, and its rows can be cast to VW_SPXXRow.
    ''' </summary>
    Private tableVW_SPXX As VW_SPXXDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "dsGSpxx"
        tableVW_SPXX = New VW_SPXXDataTable
        Tables.Add(tableVW_SPXX)
    End Sub

    Public ReadOnly Property VW_SPXX() As VW_SPXXDataTable
        Get
            Return tableVW_SPXX
        End Get
    End Property

    ''' <summary>
    ''' The three overrides below make NewRow, DataAdapter.Fill, Clone and Copy build VW_SPXXRow
    ''' objects. Without them, the casts in Item and in the For Each loop of AddGSpxxClick would
    ''' fail.
    ''' </summary>
    Public Class VW_SPXXDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New()
            TableName = "VW_SPXX"
            ' These nine String columns carry the same names as the select list of
            ' GetRemoteVwSpxx, because Fill maps result columns to table columns by name.
            For Each strCol As String In New String() {"操作ID", "商品条码", "商品名称", "所属类别", "商品简码", "生产厂商", "规格型号", "商品单位", "操作员"}
                Columns.Add(strCol, GetType(String))
            Next
        End Sub

        ''' <summary>
        ''' Rows.Count also counts rows that are marked Deleted but not yet accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Throws IndexOutOfRangeException for an index outside 0 to Count - 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As VW_SPXXRow
            Get
                Return CType(Rows(index), VW_SPXXRow)
            End Get
        End Property

        ''' <summary>
        ''' The new row stays detached until AddVW_SPXXRow adds it.
        ''' </summary>
        Public Function NewVW_SPXXRow() As VW_SPXXRow
            Return CType(NewRow(), VW_SPXXRow)
        End Function

        Public Sub AddVW_SPXXRow(ByVal row As VW_SPXXRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Clone and Copy call this, so copied tables keep the typed row class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New VW_SPXXDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VW_SPXXRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(VW_SPXXRow)
        End Function
    End Class

    Public Class VW_SPXXRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so rows are created only through the table's DataRowBuilder, by NewRow or Fill.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' A DBNull cell comes back as "", so the getters never return Nothing. An empty value and
        ''' a missing value look the same here, and only the Is…Null checks below tell them apart.
        ''' </summary>
        Private Function GetText(ByVal strCol As String) As String
            If IsNull(strCol) Then Return ""
            Return CStr(Me(strCol))
        End Function

        Public Property 操作ID() As String
            Get
                Return GetText("操作ID")
            End Get
            Set(ByVal value As String)
                Me("操作ID") = value
            End Set
        End Property
        Public Property 商品条码() As String
            Get
                Return GetText("商品条码")
            End Get
            Set(ByVal value As String)
                Me("商品条码") = value
            End Set
        End Property
        Public Property 商品名称() As String
            Get
                Return GetText("商品名称")
            End Get
            Set(ByVal value As String)
                Me("商品名称") = value
            End Set
        End Property
        Public Property 所属类别() As String
            Get
                Return GetText("所属类别")
            End Get
            Set(ByVal value As String)
                Me("所属类别") = value
            End Set
        End Property
        Public Property 商品简码() As String
            Get
                Return GetText("商品简码")
            End Get
            Set(ByVal value As String)
                Me("商品简码") = value
            End Set
        End Property
        Public Property 生产厂商() As String
            Get
                Return GetText("生产厂商")
            End Get
            Set(ByVal value As String)
                Me("生产厂商") = value
            End Set
        End Property
        Public Property 规格型号() As String
            Get
                Return GetText("规格型号")
            End Get
            Set(ByVal value As String)
                Me("规格型号") = value
            End Set
        End Property
        Public Property 商品单位() As String
            Get
                Return GetText("商品单位")
            End Get
            Set(ByVal value As String)
                Me("商品单位") = value
            End Set
        End Property
        Public Property 操作员() As String
            Get
                Return GetText("操作员")
            End Get
            Set(ByVal value As String)
                Me("操作员") = value
            End Set
        End Property

        ''' <summary>
        ''' Null checks exist for these five optional columns only. 操作ID, 商品条码, 商品名称 and 操作员 have
        ''' none, so a null in them is read as "".
        ''' </summary>
        Public Function Is所属类别Null() As Boolean
            Return IsNull("所属类别")
        End Function
        Public Function Is商品简码Null() As Boolean
            Return IsNull("商品简码")
        End Function
        Public Function Is生产厂商Null() As Boolean
            Return IsNull("生产厂商")
        End Function
        Public Function Is规格型号Null() As Boolean
            Return IsNull("规格型号")
        End Function
        Public Function Is商品单位Null() As Boolean
            Return IsNull("商品单位")
        End Function
    End Class
End Class
