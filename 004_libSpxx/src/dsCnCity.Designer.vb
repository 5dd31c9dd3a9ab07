Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsCnCity (CNCITY: cities), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsCnCity
    Inherits Global.System.Data.DataSet

    Private tableCNCITY As CNCITYDataTable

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
    Public ReadOnly Property CNCITY() As CNCITYDataTable
        Get
            Return Me.tableCNCITY
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCnCity = CType(MyBase.Clone,dsCnCity)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableCNCITY = CType(MyBase.Tables("CNCITY"),CNCITYDataTable)
        If (Not (Me.tableCNCITY) Is Nothing) Then
            Me.tableCNCITY.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCnCity"
        Me.EnforceConstraints = true
        Me.tableCNCITY = New CNCITYDataTable()
        MyBase.Tables.Add(Me.tableCNCITY)
    End Sub

    '''<summary>Table CNCITY.</summary>
    Partial Public Class CNCITYDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnNumberId As Global.System.Data.DataColumn
        Private columnCity As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CNCITY"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property NumberIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberId
            End Get
        End Property

        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CNCITYRow
            Get
                Return CType(Me.Rows(index),CNCITYRow)
            End Get
        End Property

        Public Overloads Sub AddCNCITYRow(ByVal row As CNCITYRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewCNCITYRow() As CNCITYRow
            Return CType(Me.NewRow,CNCITYRow)
        End Function

        Public Sub RemoveCNCITYRow(ByVal row As CNCITYRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CNCITYDataTable = CType(MyBase.Clone,CNCITYDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CNCITYDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNumberId = MyBase.Columns("NumberId")
            Me.columnCity = MyBase.Columns("City")
        End Sub

        Private Sub InitClass()
            Me.columnNumberId = New Global.System.Data.DataColumn("NumberId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberId)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnNumberId.MaxLength = 12
            Me.columnCity.MaxLength = 15
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CNCITYRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CNCITYRow)
        End Function
    End Class

    '''<summary>Row of table CNCITY.</summary>
    Partial Public Class CNCITYRow
        Inherits Global.System.Data.DataRow

        Private tableCNCITY As CNCITYDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCNCITY = CType(Me.Table,CNCITYDataTable)
        End Sub

        Public Property NumberId() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNCITY.NumberIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 CNCITY 中列 NumberId 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableCNCITY.NumberIdColumn) = value
            End Set
        End Property

        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableCNCITY.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 CNCITY 中列 City 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableCNCITY.CityColumn) = value
            End Set
        End Property

        Public Function IsNumberIdNull() As Boolean
            Return Me.IsNull(Me.tableCNCITY.NumberIdColumn)
        End Function

        Public Sub SetNumberIdNull()
            Me(Me.tableCNCITY.NumberIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tableCNCITY.CityColumn)
        End Function

        Public Sub SetCityNull()
            Me(Me.tableCNCITY.CityColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
