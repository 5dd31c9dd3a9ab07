Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsJhd (进货单: purchase slips), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsJhd
    Inherits Global.System.Data.DataSet

    Private table进货单 As 进货单DataTable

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
    Public ReadOnly Property 进货单() As 进货单DataTable
        Get
            Return Me.table进货单
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsJhd = CType(MyBase.Clone,dsJhd)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.table进货单 = CType(MyBase.Tables("进货单"),进货单DataTable)
        If (Not (Me.table进货单) Is Nothing) Then
            Me.table进货单.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsJhd"
        Me.EnforceConstraints = true
        Me.table进货单 = New 进货单DataTable()
        MyBase.Tables.Add(Me.table进货单)
    End Sub

    '''<summary>Table 进货单.</summary>
    Partial Public Class 进货单DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column供货商操作ID As Global.System.Data.DataColumn
        Private column仓库操作ID As Global.System.Data.DataColumn
        Private column进货日期 As Global.System.Data.DataColumn
        Private column应付金额 As Global.System.Data.DataColumn
        Private column实付金额 As Global.System.Data.DataColumn
        Private column经办人ID As Global.System.Data.DataColumn
        Private column原始单据号 As Global.System.Data.DataColumn
        Private column优惠金额 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column备注 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "进货单"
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

        Public ReadOnly Property 供货商操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column供货商操作ID
            End Get
        End Property

        Public ReadOnly Property 仓库操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column仓库操作ID
            End Get
        End Property

        Public ReadOnly Property 进货日期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column进货日期
            End Get
        End Property

        Public ReadOnly Property 应付金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column应付金额
            End Get
        End Property

        Public ReadOnly Property 实付金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column实付金额
            End Get
        End Property

        Public ReadOnly Property 经办人IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column经办人ID
            End Get
        End Property

        Public ReadOnly Property 原始单据号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原始单据号
            End Get
        End Property

        Public ReadOnly Property 优惠金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column优惠金额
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

        Public ReadOnly Property 备注Column() As Global.System.Data.DataColumn
            Get
                Return Me.column备注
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As 进货单Row
            Get
                Return CType(Me.Rows(index),进货单Row)
            End Get
        End Property

        Public Overloads Sub Add进货单Row(ByVal row As 进货单Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New进货单Row() As 进货单Row
            Return CType(Me.NewRow,进货单Row)
        End Function

        Public Sub Remove进货单Row(ByVal row As 进货单Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 进货单DataTable = CType(MyBase.Clone,进货单DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 进货单DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column供货商操作ID = MyBase.Columns("供货商操作ID")
            Me.column仓库操作ID = MyBase.Columns("仓库操作ID")
            Me.column进货日期 = MyBase.Columns("进货日期")
            Me.column应付金额 = MyBase.Columns("应付金额")
            Me.column实付金额 = MyBase.Columns("实付金额")
            Me.column经办人ID = MyBase.Columns("经办人ID")
            Me.column原始单据号 = MyBase.Columns("原始单据号")
            Me.column优惠金额 = MyBase.Columns("优惠金额")
            Me.column操作员 = MyBase.Columns("操作员")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.column备注 = MyBase.Columns("备注")
            Me.column删除标志 = MyBase.Columns("删除标志")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column供货商操作ID = New Global.System.Data.DataColumn("供货商操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column供货商操作ID)
            Me.column仓库操作ID = New Global.System.Data.DataColumn("仓库操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column仓库操作ID)
            Me.column进货日期 = New Global.System.Data.DataColumn("进货日期", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column进货日期)
            Me.column应付金额 = New Global.System.Data.DataColumn("应付金额", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column应付金额)
            Me.column实付金额 = New Global.System.Data.DataColumn("实付金额", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column实付金额)
            Me.column经办人ID = New Global.System.Data.DataColumn("经办人ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column经办人ID)
            Me.column原始单据号 = New Global.System.Data.DataColumn("原始单据号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column原始单据号)
            Me.column优惠金额 = New Global.System.Data.DataColumn("优惠金额", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column优惠金额)
            Me.column操作员 = New Global.System.Data.DataColumn("操作员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作员)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.column备注 = New Global.System.Data.DataColumn("备注", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column备注)
            Me.column删除标志 = New Global.System.Data.DataColumn("删除标志", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column删除标志)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column操作ID.MaxLength = 24
            Me.column供货商操作ID.MaxLength = 24
            Me.column仓库操作ID.MaxLength = 24
            Me.column进货日期.MaxLength = 20
            Me.column原始单据号.MaxLength = 50
            Me.column操作员.MaxLength = 20
            Me.column备注.MaxLength = 100
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 进货单Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(进货单Row)
        End Function
    End Class

    '''<summary>Row of table 进货单.</summary>
    Partial Public Class 进货单Row
        Inherits Global.System.Data.DataRow

        Private table进货单 As 进货单DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table进货单 = CType(Me.Table,进货单DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.操作IDColumn) = value
            End Set
        End Property

        Public Property 供货商操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.供货商操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 供货商操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.供货商操作IDColumn) = value
            End Set
        End Property

        Public Property 仓库操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.仓库操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 仓库操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.仓库操作IDColumn) = value
            End Set
        End Property

        Public Property 进货日期() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.进货日期Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 进货日期 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.进货日期Column) = value
            End Set
        End Property

        Public Property 应付金额() As Double
            Get
                Try 
                    Return CType(Me(Me.table进货单.应付金额Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 应付金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.应付金额Column) = value
            End Set
        End Property

        Public Property 实付金额() As Double
            Get
                Try 
                    Return CType(Me(Me.table进货单.实付金额Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 实付金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.实付金额Column) = value
            End Set
        End Property

        Public Property 经办人ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.table进货单.经办人IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 经办人ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.经办人IDColumn) = value
            End Set
        End Property

        Public Property 原始单据号() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.原始单据号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 原始单据号 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.原始单据号Column) = value
            End Set
        End Property

        Public Property 优惠金额() As Double
            Get
                Try 
                    Return CType(Me(Me.table进货单.优惠金额Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 优惠金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.优惠金额Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.操作员Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.table进货单.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.操作时间Column) = value
            End Set
        End Property

        Public Property 备注() As String
            Get
                Try 
                    Return CType(Me(Me.table进货单.备注Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 备注 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.备注Column) = value
            End Set
        End Property

        Public Property 删除标志() As Byte
            Get
                Try 
                    Return CType(Me(Me.table进货单.删除标志Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.删除标志Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table进货单.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table进货单.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 进货单 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table进货单.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.table进货单.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is供货商操作IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.供货商操作IDColumn)
        End Function

        Public Sub Set供货商操作IDNull()
            Me(Me.table进货单.供货商操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is仓库操作IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.仓库操作IDColumn)
        End Function

        Public Sub Set仓库操作IDNull()
            Me(Me.table进货单.仓库操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is进货日期Null() As Boolean
            Return Me.IsNull(Me.table进货单.进货日期Column)
        End Function

        Public Sub Set进货日期Null()
            Me(Me.table进货单.进货日期Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is应付金额Null() As Boolean
            Return Me.IsNull(Me.table进货单.应付金额Column)
        End Function

        Public Sub Set应付金额Null()
            Me(Me.table进货单.应付金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is实付金额Null() As Boolean
            Return Me.IsNull(Me.table进货单.实付金额Column)
        End Function

        Public Sub Set实付金额Null()
            Me(Me.table进货单.实付金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is经办人IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.经办人IDColumn)
        End Function

        Public Sub Set经办人IDNull()
            Me(Me.table进货单.经办人IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is原始单据号Null() As Boolean
            Return Me.IsNull(Me.table进货单.原始单据号Column)
        End Function

        Public Sub Set原始单据号Null()
            Me(Me.table进货单.原始单据号Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is优惠金额Null() As Boolean
            Return Me.IsNull(Me.table进货单.优惠金额Column)
        End Function

        Public Sub Set优惠金额Null()
            Me(Me.table进货单.优惠金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.table进货单.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.table进货单.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.table进货单.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.table进货单.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is备注Null() As Boolean
            Return Me.IsNull(Me.table进货单.备注Column)
        End Function

        Public Sub Set备注Null()
            Me(Me.table进货单.备注Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.table进货单.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.table进货单.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table进货单.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table进货单.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table进货单.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
