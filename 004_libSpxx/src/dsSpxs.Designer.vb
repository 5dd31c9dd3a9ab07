Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsSpxs (POS销售单/POS销售商品: sale slips and their lines), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsSpxs
    Inherits Global.System.Data.DataSet

    Private tablePOS销售单 As POS销售单DataTable

    Private tablePOS销售商品 As POS销售商品DataTable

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
    Public ReadOnly Property POS销售单() As POS销售单DataTable
        Get
            Return Me.tablePOS销售单
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property POS销售商品() As POS销售商品DataTable
        Get
            Return Me.tablePOS销售商品
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSpxs = CType(MyBase.Clone,dsSpxs)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tablePOS销售单 = CType(MyBase.Tables("POS销售单"),POS销售单DataTable)
        If (Not (Me.tablePOS销售单) Is Nothing) Then
            Me.tablePOS销售单.InitVars
        End If
        Me.tablePOS销售商品 = CType(MyBase.Tables("POS销售商品"),POS销售商品DataTable)
        If (Not (Me.tablePOS销售商品) Is Nothing) Then
            Me.tablePOS销售商品.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSpxs"
        Me.EnforceConstraints = true
        Me.tablePOS销售单 = New POS销售单DataTable()
        MyBase.Tables.Add(Me.tablePOS销售单)
        Me.tablePOS销售商品 = New POS销售商品DataTable()
        MyBase.Tables.Add(Me.tablePOS销售商品)
    End Sub

    '''<summary>Table POS销售单.</summary>
    Partial Public Class POS销售单DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column销售日期 As Global.System.Data.DataColumn
        Private column应付金额 As Global.System.Data.DataColumn
        Private column实付金额 As Global.System.Data.DataColumn
        Private column备注 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column会员操作ID As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "POS销售单"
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

        Public ReadOnly Property 销售日期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column销售日期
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

        Public ReadOnly Property 会员操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column会员操作ID
            End Get
        End Property

        Public ReadOnly Property 操作时间Column() As Global.System.Data.DataColumn
            Get
                Return Me.column操作时间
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As POS销售单Row
            Get
                Return CType(Me.Rows(index),POS销售单Row)
            End Get
        End Property

        Public Overloads Sub AddPOS销售单Row(ByVal row As POS销售单Row)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPOS销售单Row() As POS销售单Row
            Return CType(Me.NewRow,POS销售单Row)
        End Function

        Public Sub RemovePOS销售单Row(ByVal row As POS销售单Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As POS销售单DataTable = CType(MyBase.Clone,POS销售单DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POS销售单DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column销售日期 = MyBase.Columns("销售日期")
            Me.column应付金额 = MyBase.Columns("应付金额")
            Me.column实付金额 = MyBase.Columns("实付金额")
            Me.column备注 = MyBase.Columns("备注")
            Me.column操作员 = MyBase.Columns("操作员")
            Me.column会员操作ID = MyBase.Columns("会员操作ID")
            Me.column操作时间 = MyBase.Columns("操作时间")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.column操作ID = New Global.System.Data.DataColumn("操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作ID)
            Me.column销售日期 = New Global.System.Data.DataColumn("销售日期", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售日期)
            Me.column应付金额 = New Global.System.Data.DataColumn("应付金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column应付金额)
            Me.column实付金额 = New Global.System.Data.DataColumn("实付金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column实付金额)
            Me.column备注 = New Global.System.Data.DataColumn("备注", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column备注)
            Me.column操作员 = New Global.System.Data.DataColumn("操作员", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作员)
            Me.column会员操作ID = New Global.System.Data.DataColumn("会员操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column会员操作ID)
            Me.column操作时间 = New Global.System.Data.DataColumn("操作时间", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column操作时间)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.column操作ID.MaxLength = 24
            Me.column备注.MaxLength = 100
            Me.column操作员.MaxLength = 20
            Me.column会员操作ID.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New POS销售单Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(POS销售单Row)
        End Function
    End Class

    '''<summary>Row of table POS销售单.</summary>
    Partial Public Class POS销售单Row
        Inherits Global.System.Data.DataRow

        Private tablePOS销售单 As POS销售单DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePOS销售单 = CType(Me.Table,POS销售单DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.操作IDColumn) = value
            End Set
        End Property

        Public Property 销售日期() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.销售日期Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 销售日期 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.销售日期Column) = value
            End Set
        End Property

        Public Property 应付金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.应付金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 应付金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.应付金额Column) = value
            End Set
        End Property

        Public Property 实付金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.实付金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 实付金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.实付金额Column) = value
            End Set
        End Property

        Public Property 备注() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.备注Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 备注 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.备注Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.操作员Column) = value
            End Set
        End Property

        Public Property 会员操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.会员操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 会员操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.会员操作IDColumn) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.操作时间Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售单.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售单 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售单.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.tablePOS销售单.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售日期Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.销售日期Column)
        End Function

        Public Sub Set销售日期Null()
            Me(Me.tablePOS销售单.销售日期Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is应付金额Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.应付金额Column)
        End Function

        Public Sub Set应付金额Null()
            Me(Me.tablePOS销售单.应付金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is实付金额Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.实付金额Column)
        End Function

        Public Sub Set实付金额Null()
            Me(Me.tablePOS销售单.实付金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is备注Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.备注Column)
        End Function

        Public Sub Set备注Null()
            Me(Me.tablePOS销售单.备注Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.tablePOS销售单.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is会员操作IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.会员操作IDColumn)
        End Function

        Public Sub Set会员操作IDNull()
            Me(Me.tablePOS销售单.会员操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.tablePOS销售单.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tablePOS销售单.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售单.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tablePOS销售单.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>Table POS销售商品.</summary>
    Partial Public Class POS销售商品DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private column操作ID As Global.System.Data.DataColumn
        Private column销售操作ID As Global.System.Data.DataColumn
        Private column商品操作ID As Global.System.Data.DataColumn
        Private column商品条码 As Global.System.Data.DataColumn
        Private column商品名称 As Global.System.Data.DataColumn
        Private column销售单价 As Global.System.Data.DataColumn
        Private column销售数量 As Global.System.Data.DataColumn
        Private column销售总金额 As Global.System.Data.DataColumn
        Private column打折率 As Global.System.Data.DataColumn
        Private column折后金额 As Global.System.Data.DataColumn
        Private column操作员 As Global.System.Data.DataColumn
        Private column操作时间 As Global.System.Data.DataColumn
        Private column删除标志 As Global.System.Data.DataColumn
        Private column是否不积分 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "POS销售商品"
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

        Public ReadOnly Property 销售操作IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column销售操作ID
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

        Public ReadOnly Property 商品名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column商品名称
            End Get
        End Property

        Public ReadOnly Property 销售单价Column() As Global.System.Data.DataColumn
            Get
                Return Me.column销售单价
            End Get
        End Property

        Public ReadOnly Property 销售数量Column() As Global.System.Data.DataColumn
            Get
                Return Me.column销售数量
            End Get
        End Property

        Public ReadOnly Property 销售总金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column销售总金额
            End Get
        End Property

        Public ReadOnly Property 打折率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column打折率
            End Get
        End Property

        Public ReadOnly Property 折后金额Column() As Global.System.Data.DataColumn
            Get
                Return Me.column折后金额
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As POS销售商品Row
            Get
                Return CType(Me.Rows(index),POS销售商品Row)
            End Get
        End Property

        Public Overloads Sub AddPOS销售商品Row(ByVal row As POS销售商品Row)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPOS销售商品Row() As POS销售商品Row
            Return CType(Me.NewRow,POS销售商品Row)
        End Function

        Public Sub RemovePOS销售商品Row(ByVal row As POS销售商品Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As POS销售商品DataTable = CType(MyBase.Clone,POS销售商品DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New POS销售商品DataTable()
        End Function

        Friend Sub InitVars()
            Me.column操作ID = MyBase.Columns("操作ID")
            Me.column销售操作ID = MyBase.Columns("销售操作ID")
            Me.column商品操作ID = MyBase.Columns("商品操作ID")
            Me.column商品条码 = MyBase.Columns("商品条码")
            Me.column商品名称 = MyBase.Columns("商品名称")
            Me.column销售单价 = MyBase.Columns("销售单价")
            Me.column销售数量 = MyBase.Columns("销售数量")
            Me.column销售总金额 = MyBase.Columns("销售总金额")
            Me.column打折率 = MyBase.Columns("打折率")
            Me.column折后金额 = MyBase.Columns("折后金额")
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
            Me.column销售操作ID = New Global.System.Data.DataColumn("销售操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售操作ID)
            Me.column商品操作ID = New Global.System.Data.DataColumn("商品操作ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品操作ID)
            Me.column商品条码 = New Global.System.Data.DataColumn("商品条码", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品条码)
            Me.column商品名称 = New Global.System.Data.DataColumn("商品名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column商品名称)
            Me.column销售单价 = New Global.System.Data.DataColumn("销售单价", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售单价)
            Me.column销售数量 = New Global.System.Data.DataColumn("销售数量", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售数量)
            Me.column销售总金额 = New Global.System.Data.DataColumn("销售总金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column销售总金额)
            Me.column打折率 = New Global.System.Data.DataColumn("打折率", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column打折率)
            Me.column折后金额 = New Global.System.Data.DataColumn("折后金额", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column折后金额)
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
            Me.column销售操作ID.MaxLength = 24
            Me.column商品操作ID.MaxLength = 24
            Me.column商品条码.MaxLength = 18
            Me.column商品名称.MaxLength = 100
            Me.column操作员.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New POS销售商品Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(POS销售商品Row)
        End Function
    End Class

    '''<summary>Row of table POS销售商品.</summary>
    Partial Public Class POS销售商品Row
        Inherits Global.System.Data.DataRow

        Private tablePOS销售商品 As POS销售商品DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePOS销售商品 = CType(Me.Table,POS销售商品DataTable)
        End Sub

        Public Property 操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.操作IDColumn) = value
            End Set
        End Property

        Public Property 销售操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.销售操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 销售操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.销售操作IDColumn) = value
            End Set
        End Property

        Public Property 商品操作ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.商品操作IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 商品操作ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.商品操作IDColumn) = value
            End Set
        End Property

        Public Property 商品条码() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.商品条码Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 商品条码 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.商品条码Column) = value
            End Set
        End Property

        Public Property 商品名称() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.商品名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 商品名称 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.商品名称Column) = value
            End Set
        End Property

        Public Property 销售单价() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.销售单价Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 销售单价 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.销售单价Column) = value
            End Set
        End Property

        Public Property 销售数量() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.销售数量Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 销售数量 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.销售数量Column) = value
            End Set
        End Property

        Public Property 销售总金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.销售总金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 销售总金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.销售总金额Column) = value
            End Set
        End Property

        Public Property 打折率() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.打折率Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 打折率 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.打折率Column) = value
            End Set
        End Property

        Public Property 折后金额() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.折后金额Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 折后金额 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.折后金额Column) = value
            End Set
        End Property

        Public Property 操作员() As String
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.操作员Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 操作员 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.操作员Column) = value
            End Set
        End Property

        Public Property 操作时间() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.操作时间Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 操作时间 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.操作时间Column) = value
            End Set
        End Property

        Public Property 删除标志() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.删除标志Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 删除标志 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.删除标志Column) = value
            End Set
        End Property

        Public Property 是否不积分() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.是否不积分Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 是否不积分 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.是否不积分Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePOS销售商品.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 POS销售商品 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePOS销售商品.VV_IDColumn) = value
            End Set
        End Property

        Public Function Is操作IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.操作IDColumn)
        End Function

        Public Sub Set操作IDNull()
            Me(Me.tablePOS销售商品.操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售操作IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.销售操作IDColumn)
        End Function

        Public Sub Set销售操作IDNull()
            Me(Me.tablePOS销售商品.销售操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品操作IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.商品操作IDColumn)
        End Function

        Public Sub Set商品操作IDNull()
            Me(Me.tablePOS销售商品.商品操作IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品条码Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.商品条码Column)
        End Function

        Public Sub Set商品条码Null()
            Me(Me.tablePOS销售商品.商品条码Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is商品名称Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.商品名称Column)
        End Function

        Public Sub Set商品名称Null()
            Me(Me.tablePOS销售商品.商品名称Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售单价Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.销售单价Column)
        End Function

        Public Sub Set销售单价Null()
            Me(Me.tablePOS销售商品.销售单价Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售数量Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.销售数量Column)
        End Function

        Public Sub Set销售数量Null()
            Me(Me.tablePOS销售商品.销售数量Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is销售总金额Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.销售总金额Column)
        End Function

        Public Sub Set销售总金额Null()
            Me(Me.tablePOS销售商品.销售总金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is打折率Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.打折率Column)
        End Function

        Public Sub Set打折率Null()
            Me(Me.tablePOS销售商品.打折率Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is折后金额Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.折后金额Column)
        End Function

        Public Sub Set折后金额Null()
            Me(Me.tablePOS销售商品.折后金额Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作员Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.操作员Column)
        End Function

        Public Sub Set操作员Null()
            Me(Me.tablePOS销售商品.操作员Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is操作时间Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.操作时间Column)
        End Function

        Public Sub Set操作时间Null()
            Me(Me.tablePOS销售商品.操作时间Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is删除标志Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.删除标志Column)
        End Function

        Public Sub Set删除标志Null()
            Me(Me.tablePOS销售商品.删除标志Column) = Global.System.Convert.DBNull
        End Sub

        Public Function Is是否不积分Null() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.是否不积分Column)
        End Function

        Public Sub Set是否不积分Null()
            Me(Me.tablePOS销售商品.是否不积分Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tablePOS销售商品.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tablePOS销售商品.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tablePOS销售商品.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
