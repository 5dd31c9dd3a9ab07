Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsSptj (商品调价: price changes), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsSptj
    Inherits Global.System.Data.DataSet

    Private table商品调价 As 商品调价DataTable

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
    Public ReadOnly Property 商品调价() As 商品调价DataTable
        Get
            Return Me.table商品调价
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSptj = CType(MyBase.Clone,dsSptj)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.table商品调价 = CType(MyBase.Tables("商品调价"),商品调价DataTable)
        If (Not (Me.table商品调价) Is Nothing) Then
            Me.table商品调价.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSptj"
        Me.EnforceConstraints = true
        Me.table商品调价 = New 商品调价DataTable()
        MyBase.Tables.Add(Me.table商品调价)
    End Sub

    '''<summary>Table 商品调价.</summary>
    Partial Public Class 商品调价DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column商品操作ID As Global.System.Data.DataColumn
        Private column商品条码 As Global.System.Data.DataColumn
        Private column门市编号 As Global.System.Data.DataColumn
        Private column原先售价 As Global.System.Data.DataColumn
        Private column预设售价 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "商品调价"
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

        Public ReadOnly Property 商品操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column商品操作ID
            End Get
        End Property

        Public ReadOnly Property 商品条码Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品条码
            End Get
        End Property

        Public ReadOnly Property 门市编号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column门市编号
            End Get
        End Property

        Public ReadOnly Property 原先售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原先售价
            End Get
        End Property

        Public ReadOnly Property 预设售价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column预设售价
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As 商品调价Row
            Get
                Return CType(Me.Rows(index),商品调价Row)
            End Get
        End Property

        Public Overloads Sub Add商品调价Row(ByVal row As 商品调价Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New商品调价Row() As 商品调价Row
            Return CType(Me.NewRow,商品调价Row)
        End Function

        Public Sub Remove商品调价Row(ByVal row As 商品调价Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 商品调价DataTable = CType(MyBase.Clone,商品调价DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 商品调价DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column商品操作ID = MyBase.Columns("商品操作ID")
            Me.column商品条码 = MyBase.Columns("商品条码")
            Me.column门市编号 = MyBase.Columns("门市编号")
            Me.column原先售价 = MyBase.Columns("原先售价")
            Me.column预设售价 = MyBase.Columns("预设售价")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.column删除标志 = MyBase.Columns("删除标志")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column商品操作ID = New Global.System.Data.DataColumn("商品操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品操作ID)
            Me.column商品条码 = New Global.System.Data.DataColumn("商品条码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品条码)
            Me.column门市编号 = New Global.System.Data.DataColumn("门市编号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column门市编号)
            Me.column原先售价 = New Global.System.Data.DataColumn("原先售价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原先售价)
            Me.column预设售价 = New Global.System.Data.DataColumn("预设售价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column预设售价)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.column删除标志 = New Global.System.Data.DataColumn("删除标志", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column删除标志)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column操作ID.MaxLength = 24
            Me.column商品操作ID.MaxLength = 24
            Me.column商品条码.MaxLength = 13
            Me.column门市编号.MaxLength = 10
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 商品调价Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(商品调价Row)
        End Function
    End Class

    '''<summary>Row of table 商品调价.</summary>
    Partial Public Class 商品调价Row
        Inherits Global.System.Data.DataRow

        Private table商品调价 As 商品调价DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table商品调价 = CType(Me.Table,商品调价DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品调价.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.操作IDColumn) = value
            End Set
        End Property

        Public Property 商品操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table商品调价.商品操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 商品操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.商品操作IDColumn) = value
            End Set
        End Property

        Public Property 商品条码() As String
            Get
                Try 
                    Return CType(Me(Me.table商品调价.商品条码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 商品条码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.商品条码Column) = value
            End Set
        End Property

        Public Property 门市编号() As String
            Get
                Try 
                    Return CType(Me(Me.table商品调价.门市编号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 门市编号 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.门市编号Column) = value
            End Set
        End Property

        Public Property 原先售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品调价.原先售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 原先售价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.原先售价Column) = value
            End Set
        End Property

        Public Property 预设售价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品调价.预设售价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 预设售价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.预设售价Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table商品调价.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.操作时间Column) = value
            End Set
        End Property

        Public Property 删除标志() As Byte
            Get
                Try 
                    Return CType(Me(Me.table商品调价.删除标志Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.删除标志Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品调价.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table商品调价.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 商品调价 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table商品调价.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品调价.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.table商品调价.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品操作IDNull() As Boolean
            Return Me.IsNull(Me.table商品调价.商品操作IDColumn)
        End Function

        Public Sub Set商品操作IDNull()
            Me(Me.table商品调价.商品操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品条码Null() As Boolean
            Return Me.IsNull(Me.table商品调价.商品条码Column)
        End Function

        Public Sub Set商品条码Null()
            Me(Me.table商品调价.商品条码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is门市编号Null() As Boolean
            Return Me.IsNull(Me.table商品调价.门市编号Column)
        End Function

        Public Sub Set门市编号Null()
            Me(Me.table商品调价.门市编号Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is原先售价Null() As Boolean
            Return Me.IsNull(Me.table商品调价.原先售价Column)
        End Function

        Public Sub Set原先售价Null()
            Me(Me.table商品调价.原先售价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is预设售价Null() As Boolean
            Return Me.IsNull(Me.table商品调价.预设售价Column)
        End Function

        Public Sub Set预设售价Null()
            Me(Me.table商品调价.预设售价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.table商品调价.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.table商品调价.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.table商品调价.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.table商品调价.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table商品调价.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table商品调价.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table商品调价.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table商品调价.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
