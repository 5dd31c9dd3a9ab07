Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsCsb (参数表: code tables and key/value settings), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsCsb
    Inherits Global.System.Data.DataSet

    Private table参数表 As 参数表DataTable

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
    Public ReadOnly Property 参数表() As 参数表DataTable
        Get
            Return Me.table参数表
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCsb = CType(MyBase.Clone,dsCsb)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.table参数表 = CType(MyBase.Tables("参数表"),参数表DataTable)
        If (Not (Me.table参数表) Is Nothing) Then
            Me.table参数表.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCsb"
        Me.EnforceConstraints = true
        Me.table参数表 = New 参数表DataTable()
        MyBase.Tables.Add(Me.table参数表)
    End Sub

    '''<summary>Table 参数表.</summary>
    Partial Public Class 参数表DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCS_ID As Global.System.Data.DataColumn
        Private columnCS_TypeCode As Global.System.Data.DataColumn
        Private columnCS_TypeName As Global.System.Data.DataColumn
        Private columnCS_ParaCode As Global.System.Data.DataColumn
        Private columnCS_ParaName As Global.System.Data.DataColumn
        Private columnCS_Memo As Global.System.Data.DataColumn
        Private columnCS_ModiTime As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "参数表"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property CS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_ID
            End Get
        End Property

        Public ReadOnly Property CS_TypeCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_TypeCode
            End Get
        End Property

        Public ReadOnly Property CS_TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_TypeName
            End Get
        End Property

        Public ReadOnly Property CS_ParaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_ParaCode
            End Get
        End Property

        Public ReadOnly Property CS_ParaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_ParaName
            End Get
        End Property

        Public ReadOnly Property CS_MemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_Memo
            End Get
        End Property

        Public ReadOnly Property CS_ModiTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCS_ModiTime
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As 参数表Row
            Get
                Return CType(Me.Rows(index),参数表Row)
            End Get
        End Property

        Public Overloads Sub Add参数表Row(ByVal row As 参数表Row)
            Me.Rows.Add(row)
        End Sub

        Public Function New参数表Row() As 参数表Row
            Return CType(Me.NewRow,参数表Row)
        End Function

        Public Sub Remove参数表Row(ByVal row As 参数表Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 参数表DataTable = CType(MyBase.Clone,参数表DataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 参数表DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCS_ID = MyBase.Columns("CS_ID")
            Me.columnCS_TypeCode = MyBase.Columns("CS_TypeCode")
            Me.columnCS_TypeName = MyBase.Columns("CS_TypeName")
            Me.columnCS_ParaCode = MyBase.Columns("CS_ParaCode")
            Me.columnCS_ParaName = MyBase.Columns("CS_ParaName")
            Me.columnCS_Memo = MyBase.Columns("CS_Memo")
            Me.columnCS_ModiTime = MyBase.Columns("CS_ModiTime")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.columnCS_ID = New Global.System.Data.DataColumn("CS_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_ID)
            Me.columnCS_TypeCode = New Global.System.Data.DataColumn("CS_TypeCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_TypeCode)
            Me.columnCS_TypeName = New Global.System.Data.DataColumn("CS_TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_TypeName)
            Me.columnCS_ParaCode = New Global.System.Data.DataColumn("CS_ParaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_ParaCode)
            Me.columnCS_ParaName = New Global.System.Data.DataColumn("CS_ParaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_ParaName)
            Me.columnCS_Memo = New Global.System.Data.DataColumn("CS_Memo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Memo)
            Me.columnCS_ModiTime = New Global.System.Data.DataColumn("CS_ModiTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_ModiTime)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnCS_ID.MaxLength = 24
            Me.columnCS_TypeCode.MaxLength = 10
            Me.columnCS_TypeName.MaxLength = 50
            Me.columnCS_ParaCode.MaxLength = 100
            Me.columnCS_ParaName.MaxLength = 100
            Me.columnCS_Memo.MaxLength = 1000
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 参数表Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(参数表Row)
        End Function
    End Class

    '''<summary>Row of table 参数表.</summary>
    Partial Public Class 参数表Row
        Inherits Global.System.Data.DataRow

        Private table参数表 As 参数表DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table参数表 = CType(Me.Table,参数表DataTable)
        End Sub

        Public Property CS_ID() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_IDColumn) = value
            End Set
        End Property

        Public Property CS_TypeCode() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_TypeCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_TypeCode 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_TypeCodeColumn) = value
            End Set
        End Property

        Public Property CS_TypeName() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_TypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_TypeName 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_TypeNameColumn) = value
            End Set
        End Property

        Public Property CS_ParaCode() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_ParaCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_ParaCode 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_ParaCodeColumn) = value
            End Set
        End Property

        Public Property CS_ParaName() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_ParaNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_ParaName 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_ParaNameColumn) = value
            End Set
        End Property

        Public Property CS_Memo() As String
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_MemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_Memo 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_MemoColumn) = value
            End Set
        End Property

        Public Property CS_ModiTime() As Date
            Get
                Try 
                    Return CType(Me(Me.table参数表.CS_ModiTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CS_ModiTime 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CS_ModiTimeColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table参数表.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table参数表.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 参数表 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.table参数表.VV_IDColumn) = value
            End Set
        End Property

        Public Function IsCS_IDNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_IDColumn)
        End Function

        Public Sub SetCS_IDNull()
            Me(Me.table参数表.CS_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_TypeCodeNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_TypeCodeColumn)
        End Function

        Public Sub SetCS_TypeCodeNull()
            Me(Me.table参数表.CS_TypeCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_TypeNameNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_TypeNameColumn)
        End Function

        Public Sub SetCS_TypeNameNull()
            Me(Me.table参数表.CS_TypeNameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_ParaCodeNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_ParaCodeColumn)
        End Function

        Public Sub SetCS_ParaCodeNull()
            Me(Me.table参数表.CS_ParaCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_ParaNameNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_ParaNameColumn)
        End Function

        Public Sub SetCS_ParaNameNull()
            Me(Me.table参数表.CS_ParaNameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_MemoNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_MemoColumn)
        End Function

        Public Sub SetCS_MemoNull()
            Me(Me.table参数表.CS_MemoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCS_ModiTimeNull() As Boolean
            Return Me.IsNull(Me.table参数表.CS_ModiTimeColumn)
        End Function

        Public Sub SetCS_ModiTimeNull()
            Me(Me.table参数表.CS_ModiTimeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.table参数表.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.table参数表.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.table参数表.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.table参数表.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
