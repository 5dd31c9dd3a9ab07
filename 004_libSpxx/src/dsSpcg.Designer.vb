Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsSpcg (商品采购: purchase lines), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsSpcg
    Inherits Global.System.Data.DataSet

    Private table商品采购 As 商品采购DataTable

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
    Public ReadOnly Property 商品采购() As 商品采购DataTable
        Get
            Return Me.table商品采购
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSpcg = CType(MyBase.Clone,dsSpcg)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.table商品采购 = CType(MyBase.Tables("商品采购"),商品采购DataTable)
        If (Not (Me.table商品采购) Is Nothing) Then
            Me.table商品采购.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSpcg"
        Me.EnforceConstraints = true
        Me.table商品采购 = New 商品采购DataTable()
        MyBase.Tables.Add(Me.table商品采购)
    End Sub

    '''<summary>Table 商品采购.</summary>
    Partial Public Class 商品采购DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column门市编号 As Global.System.Data.DataColumn
        Private column商品条码 As Global.System.Data.DataColumn
        Private column参考进价 As Global.System.Data.DataColumn
        Private column数量 As Global.System.Data.DataColumn
        Private column上次进价 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private column进货单操作ID As Global.System.Data.DataColumn
        Private column商品操作ID As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "商品采购"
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

        Public ReadOnly Property 参考进价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column参考进价
            End Get
        End Property

        Public ReadOnly Property 数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column数量
            End Get
        End Property

        Public ReadOnly Property 上次进价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column上次进价
            End Get
        End Property

        Public ReadOnly Property 操作时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作时间
            End Get
        End Property

        Public ReadOnly Property 操作员Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作员
            End Get
        End Property

        Public ReadOnly Property 删除标志Column() As Global.System.Data.DataColumn
            Get
                Return Me.column删除标志
            End Get
        End Property

        Public ReadOnly Property 进货单操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column进货单操作ID
            End Get
        End Property

        Public ReadOnly Property 商品操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column商品操作ID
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As 商品采购Row
            Get
                Return CType(Me.Rows(index),商品采购Row)
            End Get
        End Property

        Public Overloads Sub Add商品采购Row(ByVal row As 商品采购Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New商品采购Row() As 商品采购Row
            Return CType(Me.NewRow,商品采购Row)
        End Function

        Public Sub Remove商品采购Row(ByVal row As 商品采购Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 商品采购DataTable = CType(MyBase.Clone,商品采购DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 商品采购DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column门市编号 = MyBase.Columns("门市编号")
            Me.column商品条码 = MyBase.Columns("商品条码")
            Me.column参考进价 = MyBase.Columns("参考进价")
            Me.column数量 = MyBase.Columns("数量")
            Me.column上次进价 = MyBase.Columns("上次进价")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.column操作员 = MyBase.Columns("操作员")
            Me.column删除标志 = MyBase.Columns("删除标志")
            Me.column进货单操作ID = MyBase.Columns("进货单操作ID")
            Me.column商品操作ID = MyBase.Columns("商品操作ID")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column门市编号 = New Global.System.Data.DataColumn("门市编号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column门市编号)
            Me.column商品条码 = New Global.System.Data.DataColumn("商品条码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品条码)
            Me.column参考进价 = New Global.System.Data.DataColumn("参考进价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column参考进价)
            Me.column数量 = New Global.System.Data.DataColumn("数量", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column数量)
            Me.column上次进价 = New Global.System.Data.DataColumn("上次进价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column上次进价)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.column操作员 = New Global.System.Data.DataColumn("操作员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作员)
            Me.column删除标志 = New Global.System.Data.DataColumn("删除标志", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column删除标志)
            Me.column进货单操作ID = New Global.System.Data.DataColumn("进货单操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column进货单操作ID)
            Me.column商品操作ID = New Global.System.Data.DataColumn("商品操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品操作ID)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column操作ID.MaxLength = 48
            Me.column门市编号.MaxLength = 48
            Me.column商品条码.MaxLength = 48
            Me.column操作员.MaxLength = 40
            Me.column进货单操作ID.MaxLength = 48
            Me.column商品操作ID.MaxLength = 24
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 商品采购Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(商品采购Row)
        End Function
    End Class

    '''<summary>Row of table 商品采购.</summary>
    Partial Public Class 商品采购Row
        Inherits Global.System.Data.DataRow

        Private table商品采购 As 商品采购DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table商品采购 = CType(Me.Table,商品采购DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.操作IDColumn) = value
            End Set
        End Property

        Public Property 门市编号() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.门市编号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 门市编号 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.门市编号Column) = value
            End Set
        End Property

        Public Property 商品条码() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.商品条码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 商品条码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.商品条码Column) = value
            End Set
        End Property

        Public Property 参考进价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品采购.参考进价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 参考进价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.参考进价Column) = value
            End Set
        End Property

        Public Property 数量() As Integer
            Get
                Try 
                    Return CType(Me(Me.table商品采购.数量Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 数量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.数量Column) = value
            End Set
        End Property

        Public Property 上次进价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品采购.上次进价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 上次进价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.上次进价Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table商品采购.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.操作时间Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.操作员Column) = value
            End Set
        End Property

        Public Property 删除标志() As Integer
            Get
                Try 
                    Return CType(Me(Me.table商品采购.删除标志Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.删除标志Column) = value
            End Set
        End Property

        Public Property 进货单操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.进货单操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 进货单操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.进货单操作IDColumn) = value
            End Set
        End Property

        Public Property 商品操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品采购.商品操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 商品操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.商品操作IDColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品采购.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品采购.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品采购 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品采购.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品采购.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.table商品采购.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is门市编号Null() As Boolean
            Return Me.IsNull(Me.table商品采购.门市编号Column)
        End Function

        Public Sub Set门市编号Null()
            Me(Me.table商品采购.门市编号Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品条码Null() As Boolean
            Return Me.IsNull(Me.table商品采购.商品条码Column)
        End Function

        Public Sub Set商品条码Null()
            Me(Me.table商品采购.商品条码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is参考进价Null() As Boolean
            Return Me.IsNull(Me.table商品采购.参考进价Column)
        End Function

        Public Sub Set参考进价Null()
            Me(Me.table商品采购.参考进价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is数量Null() As Boolean
            Return Me.IsNull(Me.table商品采购.数量Column)
        End Function

        Public Sub Set数量Null()
            Me(Me.table商品采购.数量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is上次进价Null() As Boolean
            Return Me.IsNull(Me.table商品采购.上次进价Column)
        End Function

        Public Sub Set上次进价Null()
            Me(Me.table商品采购.上次进价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.table商品采购.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.table商品采购.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.table商品采购.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.table商品采购.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.table商品采购.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.table商品采购.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is进货单操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品采购.进货单操作IDColumn)
        End Function

        Public Sub Set进货单操作IDNull()
            Me(Me.table商品采购.进货单操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品采购.商品操作IDColumn)
        End Function

        Public Sub Set商品操作IDNull()
            Me(Me.table商品采购.商品操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table商品采购.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table商品采购.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table商品采购.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table商品采购.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
