Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsKcxx (库存信息: stock movements with the goods and change-reason tables they are shown with), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsKcxx
    Inherits Global.System.Data.DataSet

    Private table库存信息 As 库存信息DataTable

    Private table商品信息 As 商品信息DataTable

    Private tableDICT_KCBD As DICT_KCBDDataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        Me.InitVars
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property 库存信息() As 库存信息DataTable
        Get
            Return Me.table库存信息
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property 商品信息() As 商品信息DataTable
        Get
            Return Me.table商品信息
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DICT_KCBD() As DICT_KCBDDataTable
        Get
            Return Me.tableDICT_KCBD
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsKcxx = CType(MyBase.Clone,dsKcxx)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.table库存信息 = CType(MyBase.Tables("库存信息"),库存信息DataTable)
        If (Not (Me.table库存信息) Is Nothing) Then
            Me.table库存信息.InitVars
        End If
        Me.table商品信息 = CType(MyBase.Tables("商品信息"),商品信息DataTable)
        If (Not (Me.table商品信息) Is Nothing) Then
            Me.table商品信息.InitVars
        End If
        Me.tableDICT_KCBD = CType(MyBase.Tables("DICT_KCBD"),DICT_KCBDDataTable)
        If (Not (Me.tableDICT_KCBD) Is Nothing) Then
            Me.tableDICT_KCBD.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsKcxx"
        Me.EnforceConstraints = true
        Me.table库存信息 = New 库存信息DataTable()
        MyBase.Tables.Add(Me.table库存信息)
        Me.table商品信息 = New 商品信息DataTable()
        MyBase.Tables.Add(Me.table商品信息)
        Me.tableDICT_KCBD = New DICT_KCBDDataTable()
        MyBase.Tables.Add(Me.tableDICT_KCBD)
    End Sub

    '''<summary>Table 库存信息.</summary>
    Partial Public Class 库存信息DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column门市编号 As Global.System.Data.DataColumn
        Private column商品条码 As Global.System.Data.DataColumn
        Private column原有库存 As Global.System.Data.DataColumn
        Private column变动原因 As Global.System.Data.DataColumn
        Private column变动数量 As Global.System.Data.DataColumn
        Private column库存数量 As Global.System.Data.DataColumn
        Private column预设售价 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn
        Private column商品操作ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "库存信息"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property 操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column操作ID
            End Get
        End Property

        Public ReadOnly Property 门市编号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column门市编号
            End Get
        End Property

        Public ReadOnly Property 商品条码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品条码
            End Get
        End Property

        Public ReadOnly Property 原有库存Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原有库存
            End Get
        End Property

        Public ReadOnly Property 变动原因Column() As Global.System.Data.DataColumn
            Get
                Return Me.column变动原因
            End Get
        End Property

        Public ReadOnly Property 变动数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column变动数量
            End Get
        End Property

        Public ReadOnly Property 库存数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column库存数量
            End Get
        End Property

        Public ReadOnly Property 预设售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column预设售价
            End Get
        End Property

        Public ReadOnly Property 操作员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作员
            End Get
        End Property

        Public ReadOnly Property 操作时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作时间
            End Get
        End Property

        Public ReadOnly Property 删除标志Column() As Global.System.Data.DataColumn
            Get
                Return Me.column删除标志
            End Get
        End Property

        Public ReadOnly Property CO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_ID
            End Get
        End Property

        Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_ID
            End Get
        End Property

        Public ReadOnly Property 商品操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column商品操作ID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 库存信息Row
            Get
                Return CType(Me.Rows(index),库存信息Row)
            End Get
        End Property

        Public Overloads Sub Add库存信息Row(ByVal row As 库存信息Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New库存信息Row() As 库存信息Row
            Return CType(Me.NewRow,库存信息Row)
        End Function

        Public Sub Remove库存信息Row(ByVal row As 库存信息Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 库存信息DataTable = CType(MyBase.Clone,库存信息DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 库存信息DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column门市编号 = MyBase.Columns("门市编号")
            Me.column商品条码 = MyBase.Columns("商品条码")
            Me.column原有库存 = MyBase.Columns("原有库存")
            Me.column变动原因 = MyBase.Columns("变动原因")
            Me.column变动数量 = MyBase.Columns("变动数量")
            Me.column库存数量 = MyBase.Columns("库存数量")
            Me.column预设售价 = MyBase.Columns("预设售价")
            Me.column操作员 = MyBase.Columns("操作员")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.column删除标志 = MyBase.Columns("删除标志")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
            Me.column商品操作ID = MyBase.Columns("商品操作ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column门市编号 = New Global.System.Data.DataColumn("门市编号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column门市编号)
            Me.column商品条码 = New Global.System.Data.DataColumn("商品条码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品条码)
            Me.column原有库存 = New Global.System.Data.DataColumn("原有库存", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原有库存)
            Me.column变动原因 = New Global.System.Data.DataColumn("变动原因", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column变动原因)
            Me.column变动数量 = New Global.System.Data.DataColumn("变动数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column变动数量)
            Me.column库存数量 = New Global.System.Data.DataColumn("库存数量", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column库存数量)
            Me.column预设售价 = New Global.System.Data.DataColumn("预设售价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column预设售价)
            Me.column操作员 = New Global.System.Data.DataColumn("操作员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作员)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.column删除标志 = New Global.System.Data.DataColumn("删除标志", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column删除标志)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column商品操作ID = New Global.System.Data.DataColumn("商品操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品操作ID)
            Me.column操作ID.MaxLength = 24
            Me.column门市编号.MaxLength = 10
            Me.column商品条码.MaxLength = 24
            Me.column操作员.MaxLength = 20
            Me.column商品操作ID.MaxLength = 24
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 库存信息Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(库存信息Row)
        End Function
    End Class

    '''<summary>Row of table 库存信息.</summary>
    Partial Public Class 库存信息Row
        Inherits Global.System.Data.DataRow

        Private table库存信息 As 库存信息DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table库存信息 = CType(Me.Table,库存信息DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table库存信息.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.操作IDColumn) = value
            End Set
        End Property

        Public Property 门市编号() As String
            Get
                Try 
                    Return CType(Me(Me.table库存信息.门市编号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 门市编号 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.门市编号Column) = value
            End Set
        End Property

        Public Property 商品条码() As String
            Get
                Try 
                    Return CType(Me(Me.table库存信息.商品条码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 商品条码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.商品条码Column) = value
            End Set
        End Property

        Public Property 原有库存() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存信息.原有库存Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 原有库存 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.原有库存Column) = value
            End Set
        End Property

        Public Property 变动原因() As Byte
            Get
                Try 
                    Return CType(Me(Me.table库存信息.变动原因Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 变动原因 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.变动原因Column) = value
            End Set
        End Property

        Public Property 变动数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table库存信息.变动数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 变动数量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.变动数量Column) = value
            End Set
        End Property

        Public Property 库存数量() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存信息.库存数量Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 库存数量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.库存数量Column) = value
            End Set
        End Property

        Public Property 预设售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存信息.预设售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 预设售价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.预设售价Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.table库存信息.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.操作员Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table库存信息.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.操作时间Column) = value
            End Set
        End Property

        Public Property 删除标志() As Byte
            Get
                Try 
                    Return CType(Me(Me.table库存信息.删除标志Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.删除标志Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存信息.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table库存信息.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.VV_IDColumn) = value
            End Set
        End Property

        Public Property 商品操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table库存信息.商品操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 库存信息 中列 商品操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table库存信息.商品操作IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.table库存信息.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.table库存信息.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is门市编号Null() As Boolean
            Return Me.IsNull(Me.table库存信息.门市编号Column)
        End Function

        Public Sub Set门市编号Null()
            Me(Me.table库存信息.门市编号Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品条码Null() As Boolean
            Return Me.IsNull(Me.table库存信息.商品条码Column)
        End Function

        Public Sub Set商品条码Null()
            Me(Me.table库存信息.商品条码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is原有库存Null() As Boolean
            Return Me.IsNull(Me.table库存信息.原有库存Column)
        End Function

        Public Sub Set原有库存Null()
            Me(Me.table库存信息.原有库存Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is变动原因Null() As Boolean
            Return Me.IsNull(Me.table库存信息.变动原因Column)
        End Function

        Public Sub Set变动原因Null()
            Me(Me.table库存信息.变动原因Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is变动数量Null() As Boolean
            Return Me.IsNull(Me.table库存信息.变动数量Column)
        End Function

        Public Sub Set变动数量Null()
            Me(Me.table库存信息.变动数量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is库存数量Null() As Boolean
            Return Me.IsNull(Me.table库存信息.库存数量Column)
        End Function

        Public Sub Set库存数量Null()
            Me(Me.table库存信息.库存数量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is预设售价Null() As Boolean
            Return Me.IsNull(Me.table库存信息.预设售价Column)
        End Function

        Public Sub Set预设售价Null()
            Me(Me.table库存信息.预设售价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.table库存信息.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.table库存信息.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.table库存信息.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.table库存信息.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.table库存信息.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.table库存信息.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table库存信息.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table库存信息.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table库存信息.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table库存信息.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品操作IDNull() As Boolean
            Return Me.IsNull(Me.table库存信息.商品操作IDColumn)
        End Function

        Public Sub Set商品操作IDNull()
            Me(Me.table库存信息.商品操作IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>Table 商品信息.</summary>
    Partial Public Class 商品信息DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column所属类别 As Global.System.Data.DataColumn
        Private column商品名称 As Global.System.Data.DataColumn
        Private column商品条码 As Global.System.Data.DataColumn
        Private column商品简码 As Global.System.Data.DataColumn
        Private column商品单位 As Global.System.Data.DataColumn
        Private column规格型号 As Global.System.Data.DataColumn
        Private column商品颜色 As Global.System.Data.DataColumn
        Private column预设进价 As Global.System.Data.DataColumn
        Private column预设售价 As Global.System.Data.DataColumn
        Private column库存下限 As Global.System.Data.DataColumn
        Private column生产厂商 As Global.System.Data.DataColumn
        Private column是否特价 As Global.System.Data.DataColumn
        Private column商品库存量 As Global.System.Data.DataColumn
        Private column上次进货价 As Global.System.Data.DataColumn
        Private column商品保质期 As Global.System.Data.DataColumn
        Private column商品成本价 As Global.System.Data.DataColumn
        Private column是否使用 As Global.System.Data.DataColumn
        Private column商品折扣 As Global.System.Data.DataColumn
        Private column会员特价 As Global.System.Data.DataColumn
        Private column商品特价 As Global.System.Data.DataColumn
        Private column特价期限 As Global.System.Data.DataColumn
        Private column开始时间 As Global.System.Data.DataColumn
        Private column结束时间 As Global.System.Data.DataColumn
        Private column单项打折 As Global.System.Data.DataColumn
        Private column销售数量 As Global.System.Data.DataColumn
        Private column备注 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private column是否不积分 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "商品信息"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property 操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column操作ID
            End Get
        End Property

        Public ReadOnly Property 所属类别Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所属类别
            End Get
        End Property

        Public ReadOnly Property 商品名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品名称
            End Get
        End Property

        Public ReadOnly Property 商品条码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品条码
            End Get
        End Property

        Public ReadOnly Property 商品简码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品简码
            End Get
        End Property

        Public ReadOnly Property 商品单位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品单位
            End Get
        End Property

        Public ReadOnly Property 规格型号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column规格型号
            End Get
        End Property

        Public ReadOnly Property 商品颜色Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品颜色
            End Get
        End Property

        Public ReadOnly Property 预设进价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column预设进价
            End Get
        End Property

        Public ReadOnly Property 预设售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column预设售价
            End Get
        End Property

        Public ReadOnly Property 库存下限Column() As Global.System.Data.DataColumn
            Get
                Return Me.column库存下限
            End Get
        End Property

        Public ReadOnly Property 生产厂商Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生产厂商
            End Get
        End Property

        Public ReadOnly Property 是否特价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column是否特价
            End Get
        End Property

        Public ReadOnly Property 商品库存量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品库存量
            End Get
        End Property

        Public ReadOnly Property 上次进货价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column上次进货价
            End Get
        End Property

        Public ReadOnly Property 商品保质期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品保质期
            End Get
        End Property

        Public ReadOnly Property 商品成本价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品成本价
            End Get
        End Property

        Public ReadOnly Property 是否使用Column() As Global.System.Data.DataColumn
            Get
                Return Me.column是否使用
            End Get
        End Property

        Public ReadOnly Property 商品折扣Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品折扣
            End Get
        End Property

        Public ReadOnly Property 会员特价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column会员特价
            End Get
        End Property

        Public ReadOnly Property 商品特价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品特价
            End Get
        End Property

        Public ReadOnly Property 特价期限Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特价期限
            End Get
        End Property

        Public ReadOnly Property 开始时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column开始时间
            End Get
        End Property

        Public ReadOnly Property 结束时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column结束时间
            End Get
        End Property

        Public ReadOnly Property 单项打折Column() As Global.System.Data.DataColumn
            Get
                Return Me.column单项打折
            End Get
        End Property

        Public ReadOnly Property 销售数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column销售数量
            End Get
        End Property

        Public ReadOnly Property 备注Column() As Global.System.Data.DataColumn
            Get
                Return Me.column备注
            End Get
        End Property

        Public ReadOnly Property 操作员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作员
            End Get
        End Property

        Public ReadOnly Property 操作时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作时间
            End Get
        End Property

        Public ReadOnly Property 删除标志Column() As Global.System.Data.DataColumn
            Get
                Return Me.column删除标志
            End Get
        End Property

        Public ReadOnly Property 是否不积分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column是否不积分
            End Get
        End Property

        Public ReadOnly Property CO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_ID
            End Get
        End Property

        Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_ID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 商品信息Row
            Get
                Return CType(Me.Rows(index),商品信息Row)
            End Get
        End Property

        Public Overloads Sub Add商品信息Row(ByVal row As 商品信息Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New商品信息Row() As 商品信息Row
            Return CType(Me.NewRow,商品信息Row)
        End Function

        Public Sub Remove商品信息Row(ByVal row As 商品信息Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 商品信息DataTable = CType(MyBase.Clone,商品信息DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 商品信息DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column所属类别 = MyBase.Columns("所属类别")
            Me.column商品名称 = MyBase.Columns("商品名称")
            Me.column商品条码 = MyBase.Columns("商品条码")
            Me.column商品简码 = MyBase.Columns("商品简码")
            Me.column商品单位 = MyBase.Columns("商品单位")
            Me.column规格型号 = MyBase.Columns("规格型号")
            Me.column商品颜色 = MyBase.Columns("商品颜色")
            Me.column预设进价 = MyBase.Columns("预设进价")
            Me.column预设售价 = MyBase.Columns("预设售价")
            Me.column库存下限 = MyBase.Columns("库存下限")
            Me.column生产厂商 = MyBase.Columns("生产厂商")
            Me.column是否特价 = MyBase.Columns("是否特价")
            Me.column商品库存量 = MyBase.Columns("商品库存量")
            Me.column上次进货价 = MyBase.Columns("上次进货价")
            Me.column商品保质期 = MyBase.Columns("商品保质期")
            Me.column商品成本价 = MyBase.Columns("商品成本价")
            Me.column是否使用 = MyBase.Columns("是否使用")
            Me.column商品折扣 = MyBase.Columns("商品折扣")
            Me.column会员特价 = MyBase.Columns("会员特价")
            Me.column商品特价 = MyBase.Columns("商品特价")
            Me.column特价期限 = MyBase.Columns("特价期限")
            Me.column开始时间 = MyBase.Columns("开始时间")
            Me.column结束时间 = MyBase.Columns("结束时间")
            Me.column单项打折 = MyBase.Columns("单项打折")
            Me.column销售数量 = MyBase.Columns("销售数量")
            Me.column备注 = MyBase.Columns("备注")
            Me.column操作员 = MyBase.Columns("操作员")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.column删除标志 = MyBase.Columns("删除标志")
            Me.column是否不积分 = MyBase.Columns("是否不积分")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column所属类别 = New Global.System.Data.DataColumn("所属类别", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column所属类别)
            Me.column商品名称 = New Global.System.Data.DataColumn("商品名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品名称)
            Me.column商品条码 = New Global.System.Data.DataColumn("商品条码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品条码)
            Me.column商品简码 = New Global.System.Data.DataColumn("商品简码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品简码)
            Me.column商品单位 = New Global.System.Data.DataColumn("商品单位", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品单位)
            Me.column规格型号 = New Global.System.Data.DataColumn("规格型号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column规格型号)
            Me.column商品颜色 = New Global.System.Data.DataColumn("商品颜色", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品颜色)
            Me.column预设进价 = New Global.System.Data.DataColumn("预设进价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column预设进价)
            Me.column预设售价 = New Global.System.Data.DataColumn("预设售价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column预设售价)
            Me.column库存下限 = New Global.System.Data.DataColumn("库存下限", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column库存下限)
            Me.column生产厂商 = New Global.System.Data.DataColumn("生产厂商", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生产厂商)
            Me.column是否特价 = New Global.System.Data.DataColumn("是否特价", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column是否特价)
            Me.column商品库存量 = New Global.System.Data.DataColumn("商品库存量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品库存量)
            Me.column上次进货价 = New Global.System.Data.DataColumn("上次进货价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column上次进货价)
            Me.column商品保质期 = New Global.System.Data.DataColumn("商品保质期", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品保质期)
            Me.column商品成本价 = New Global.System.Data.DataColumn("商品成本价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品成本价)
            Me.column是否使用 = New Global.System.Data.DataColumn("是否使用", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column是否使用)
            Me.column商品折扣 = New Global.System.Data.DataColumn("商品折扣", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品折扣)
            Me.column会员特价 = New Global.System.Data.DataColumn("会员特价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column会员特价)
            Me.column商品特价 = New Global.System.Data.DataColumn("商品特价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品特价)
            Me.column特价期限 = New Global.System.Data.DataColumn("特价期限", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特价期限)
            Me.column开始时间 = New Global.System.Data.DataColumn("开始时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column开始时间)
            Me.column结束时间 = New Global.System.Data.DataColumn("结束时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column结束时间)
            Me.column单项打折 = New Global.System.Data.DataColumn("单项打折", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column单项打折)
            Me.column销售数量 = New Global.System.Data.DataColumn("销售数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售数量)
            Me.column备注 = New Global.System.Data.DataColumn("备注", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column备注)
            Me.column操作员 = New Global.System.Data.DataColumn("操作员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作员)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.column删除标志 = New Global.System.Data.DataColumn("删除标志", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column删除标志)
            Me.column是否不积分 = New Global.System.Data.DataColumn("是否不积分", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column是否不积分)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column操作ID.MaxLength = 24
            Me.column所属类别.MaxLength = 10
            Me.column商品名称.MaxLength = 100
            Me.column商品条码.MaxLength = 13
            Me.column商品简码.MaxLength = 20
            Me.column商品单位.MaxLength = 10
            Me.column规格型号.MaxLength = 30
            Me.column商品颜色.MaxLength = 8
            Me.column生产厂商.MaxLength = 24
            Me.column商品保质期.MaxLength = 1
            Me.column备注.MaxLength = 4
            Me.column操作员.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 商品信息Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(商品信息Row)
        End Function
    End Class

    '''<summary>Row of table 商品信息.</summary>
    Partial Public Class 商品信息Row
        Inherits Global.System.Data.DataRow

        Private table商品信息 As 商品信息DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table商品信息 = CType(Me.Table,商品信息DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.操作IDColumn) = value
            End Set
        End Property

        Public Property 所属类别() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.所属类别Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 所属类别 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.所属类别Column) = value
            End Set
        End Property

        Public Property 商品名称() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品名称 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品名称Column) = value
            End Set
        End Property

        Public Property 商品条码() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品条码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品条码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品条码Column) = value
            End Set
        End Property

        Public Property 商品简码() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品简码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品简码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品简码Column) = value
            End Set
        End Property

        Public Property 商品单位() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品单位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品单位 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品单位Column) = value
            End Set
        End Property

        Public Property 规格型号() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.规格型号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 规格型号 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.规格型号Column) = value
            End Set
        End Property

        Public Property 商品颜色() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品颜色Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品颜色 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品颜色Column) = value
            End Set
        End Property

        Public Property 预设进价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.预设进价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 预设进价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.预设进价Column) = value
            End Set
        End Property

        Public Property 预设售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.预设售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 预设售价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.预设售价Column) = value
            End Set
        End Property

        Public Property 库存下限() As Integer
            Get
                Try 
                    Return CType(Me(Me.table商品信息.库存下限Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 库存下限 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.库存下限Column) = value
            End Set
        End Property

        Public Property 生产厂商() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.生产厂商Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 生产厂商 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.生产厂商Column) = value
            End Set
        End Property

        Public Property 是否特价() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table商品信息.是否特价Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 是否特价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.是否特价Column) = value
            End Set
        End Property

        Public Property 商品库存量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品库存量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品库存量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品库存量Column) = value
            End Set
        End Property

        Public Property 上次进货价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.上次进货价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 上次进货价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.上次进货价Column) = value
            End Set
        End Property

        Public Property 商品保质期() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品保质期Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品保质期 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品保质期Column) = value
            End Set
        End Property

        Public Property 商品成本价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品成本价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品成本价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品成本价Column) = value
            End Set
        End Property

        Public Property 是否使用() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table商品信息.是否使用Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 是否使用 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.是否使用Column) = value
            End Set
        End Property

        Public Property 商品折扣() As Single
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品折扣Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品折扣 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品折扣Column) = value
            End Set
        End Property

        Public Property 会员特价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.会员特价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 会员特价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.会员特价Column) = value
            End Set
        End Property

        Public Property 商品特价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.商品特价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 商品特价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.商品特价Column) = value
            End Set
        End Property

        Public Property 特价期限() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table商品信息.特价期限Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 特价期限 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.特价期限Column) = value
            End Set
        End Property

        Public Property 开始时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table商品信息.开始时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 开始时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.开始时间Column) = value
            End Set
        End Property

        Public Property 结束时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table商品信息.结束时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 结束时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.结束时间Column) = value
            End Set
        End Property

        Public Property 单项打折() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table商品信息.单项打折Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 单项打折 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.单项打折Column) = value
            End Set
        End Property

        Public Property 销售数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table商品信息.销售数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 销售数量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.销售数量Column) = value
            End Set
        End Property

        Public Property 备注() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.备注Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 备注 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.备注Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.table商品信息.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.操作员Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table商品信息.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.操作时间Column) = value
            End Set
        End Property

        Public Property 删除标志() As Byte
            Get
                Try 
                    Return CType(Me(Me.table商品信息.删除标志Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.删除标志Column) = value
            End Set
        End Property

        Public Property 是否不积分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table商品信息.是否不积分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 是否不积分 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.是否不积分Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品信息.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品信息 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品信息.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品信息.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.table商品信息.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is所属类别Null() As Boolean
            Return Me.IsNull(Me.table商品信息.所属类别Column)
        End Function

        Public Sub Set所属类别Null()
            Me(Me.table商品信息.所属类别Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品名称Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品名称Column)
        End Function

        Public Sub Set商品名称Null()
            Me(Me.table商品信息.商品名称Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品条码Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品条码Column)
        End Function

        Public Sub Set商品条码Null()
            Me(Me.table商品信息.商品条码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品简码Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品简码Column)
        End Function

        Public Sub Set商品简码Null()
            Me(Me.table商品信息.商品简码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品单位Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品单位Column)
        End Function

        Public Sub Set商品单位Null()
            Me(Me.table商品信息.商品单位Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is规格型号Null() As Boolean
            Return Me.IsNull(Me.table商品信息.规格型号Column)
        End Function

        Public Sub Set规格型号Null()
            Me(Me.table商品信息.规格型号Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品颜色Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品颜色Column)
        End Function

        Public Sub Set商品颜色Null()
            Me(Me.table商品信息.商品颜色Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is预设进价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.预设进价Column)
        End Function

        Public Sub Set预设进价Null()
            Me(Me.table商品信息.预设进价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is预设售价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.预设售价Column)
        End Function

        Public Sub Set预设售价Null()
            Me(Me.table商品信息.预设售价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is库存下限Null() As Boolean
            Return Me.IsNull(Me.table商品信息.库存下限Column)
        End Function

        Public Sub Set库存下限Null()
            Me(Me.table商品信息.库存下限Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is生产厂商Null() As Boolean
            Return Me.IsNull(Me.table商品信息.生产厂商Column)
        End Function

        Public Sub Set生产厂商Null()
            Me(Me.table商品信息.生产厂商Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is是否特价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.是否特价Column)
        End Function

        Public Sub Set是否特价Null()
            Me(Me.table商品信息.是否特价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品库存量Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品库存量Column)
        End Function

        Public Sub Set商品库存量Null()
            Me(Me.table商品信息.商品库存量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is上次进货价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.上次进货价Column)
        End Function

        Public Sub Set上次进货价Null()
            Me(Me.table商品信息.上次进货价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品保质期Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品保质期Column)
        End Function

        Public Sub Set商品保质期Null()
            Me(Me.table商品信息.商品保质期Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品成本价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品成本价Column)
        End Function

        Public Sub Set商品成本价Null()
            Me(Me.table商品信息.商品成本价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is是否使用Null() As Boolean
            Return Me.IsNull(Me.table商品信息.是否使用Column)
        End Function

        Public Sub Set是否使用Null()
            Me(Me.table商品信息.是否使用Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品折扣Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品折扣Column)
        End Function

        Public Sub Set商品折扣Null()
            Me(Me.table商品信息.商品折扣Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is会员特价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.会员特价Column)
        End Function

        Public Sub Set会员特价Null()
            Me(Me.table商品信息.会员特价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品特价Null() As Boolean
            Return Me.IsNull(Me.table商品信息.商品特价Column)
        End Function

        Public Sub Set商品特价Null()
            Me(Me.table商品信息.商品特价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is特价期限Null() As Boolean
            Return Me.IsNull(Me.table商品信息.特价期限Column)
        End Function

        Public Sub Set特价期限Null()
            Me(Me.table商品信息.特价期限Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is开始时间Null() As Boolean
            Return Me.IsNull(Me.table商品信息.开始时间Column)
        End Function

        Public Sub Set开始时间Null()
            Me(Me.table商品信息.开始时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is结束时间Null() As Boolean
            Return Me.IsNull(Me.table商品信息.结束时间Column)
        End Function

        Public Sub Set结束时间Null()
            Me(Me.table商品信息.结束时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is单项打折Null() As Boolean
            Return Me.IsNull(Me.table商品信息.单项打折Column)
        End Function

        Public Sub Set单项打折Null()
            Me(Me.table商品信息.单项打折Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售数量Null() As Boolean
            Return Me.IsNull(Me.table商品信息.销售数量Column)
        End Function

        Public Sub Set销售数量Null()
            Me(Me.table商品信息.销售数量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is备注Null() As Boolean
            Return Me.IsNull(Me.table商品信息.备注Column)
        End Function

        Public Sub Set备注Null()
            Me(Me.table商品信息.备注Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.table商品信息.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.table商品信息.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.table商品信息.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.table商品信息.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.table商品信息.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.table商品信息.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is是否不积分Null() As Boolean
            Return Me.IsNull(Me.table商品信息.是否不积分Column)
        End Function

        Public Sub Set是否不积分Null()
            Me(Me.table商品信息.是否不积分Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table商品信息.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table商品信息.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table商品信息.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table商品信息.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>Table DICT_KCBD.</summary>
    Partial Public Class DICT_KCBDDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCZID As Global.System.Data.DataColumn
        Private columnKCBDID As Global.System.Data.DataColumn
        Private columnKCBDNAME As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DICT_KCBD"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property CZIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCZID
            End Get
        End Property

        Public ReadOnly Property KCBDIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKCBDID
            End Get
        End Property

        Public ReadOnly Property KCBDNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKCBDNAME
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DICT_KCBDRow
            Get
                Return CType(Me.Rows(index),DICT_KCBDRow)
            End Get
        End Property

        Public Overloads Sub AddDICT_KCBDRow(ByVal row As DICT_KCBDRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewDICT_KCBDRow() As DICT_KCBDRow
            Return CType(Me.NewRow,DICT_KCBDRow)
        End Function

        Public Sub RemoveDICT_KCBDRow(ByVal row As DICT_KCBDRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DICT_KCBDDataTable = CType(MyBase.Clone,DICT_KCBDDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DICT_KCBDDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCZID = MyBase.Columns("CZID")
            Me.columnKCBDID = MyBase.Columns("KCBDID")
            Me.columnKCBDNAME = MyBase.Columns("KCBDNAME")
        End Sub

        Private Sub InitClass()
            Me.columnCZID = New Global.System.Data.DataColumn("CZID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZID)
            Me.columnKCBDID = New Global.System.Data.DataColumn("KCBDID", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKCBDID)
            Me.columnKCBDNAME = New Global.System.Data.DataColumn("KCBDNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKCBDNAME)
            Me.columnCZID.MaxLength = 24
            Me.columnKCBDNAME.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DICT_KCBDRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DICT_KCBDRow)
        End Function
    End Class

    '''<summary>Row of table DICT_KCBD.</summary>
    Partial Public Class DICT_KCBDRow
        Inherits Global.System.Data.DataRow

        Private tableDICT_KCBD As DICT_KCBDDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDICT_KCBD = CType(Me.Table,DICT_KCBDDataTable)
        End Sub

        Public Property CZID() As String
            Get
                Try 
                    Return CType(Me(Me.tableDICT_KCBD.CZIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 DICT_KCBD 中列 CZID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableDICT_KCBD.CZIDColumn) = value
            End Set
        End Property

        Public Property KCBDID() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDICT_KCBD.KCBDIDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 DICT_KCBD 中列 KCBDID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableDICT_KCBD.KCBDIDColumn) = value
            End Set
        End Property

        Public Property KCBDNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableDICT_KCBD.KCBDNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 DICT_KCBD 中列 KCBDNAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableDICT_KCBD.KCBDNAMEColumn) = value
            End Set
        End Property

        Public Function IsCZIDNull() As Boolean
            Return Me.IsNull(Me.tableDICT_KCBD.CZIDColumn)
        End Function

        Public Sub SetCZIDNull()
            Me(Me.tableDICT_KCBD.CZIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKCBDIDNull() As Boolean
            Return Me.IsNull(Me.tableDICT_KCBD.KCBDIDColumn)
        End Function

        Public Sub SetKCBDIDNull()
            Me(Me.tableDICT_KCBD.KCBDIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKCBDNAMENull() As Boolean
            Return Me.IsNull(Me.tableDICT_KCBD.KCBDNAMEColumn)
        End Function

        Public Sub SetKCBDNAMENull()
            Me(Me.tableDICT_KCBD.KCBDNAMEColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
