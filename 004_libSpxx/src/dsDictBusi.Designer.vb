Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsDictBusi (DICT_BUSI: business kinds), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsDictBusi
    Inherits Global.System.Data.DataSet

    Private tableDICT_BUSI As DICT_BUSIDataTable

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
    Public ReadOnly Property DICT_BUSI() As DICT_BUSIDataTable
        Get
            Return Me.tableDICT_BUSI
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsDictBusi = CType(MyBase.Clone,dsDictBusi)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableDICT_BUSI = CType(MyBase.Tables("DICT_BUSI"),DICT_BUSIDataTable)
        If (Not (Me.tableDICT_BUSI) Is Nothing) Then
            Me.tableDICT_BUSI.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsDictBusi"
        Me.EnforceConstraints = true
        Me.tableDICT_BUSI = New DICT_BUSIDataTable()
        MyBase.Tables.Add(Me.tableDICT_BUSI)
    End Sub

    '''<summary>Table DICT_BUSI.</summary>
    Partial Public Class DICT_BUSIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnBusiId As Global.System.Data.DataColumn
        Private columnBusiName As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DICT_BUSI"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property BusiIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusiId
            End Get
        End Property

        Public ReadOnly Property BusiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusiName
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As DICT_BUSIRow
            Get
                Return CType(Me.Rows(index),DICT_BUSIRow)
            End Get
        End Property

        Public Overloads Sub AddDICT_BUSIRow(ByVal row As DICT_BUSIRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewDICT_BUSIRow() As DICT_BUSIRow
            Return CType(Me.NewRow,DICT_BUSIRow)
        End Function

        Public Sub RemoveDICT_BUSIRow(ByVal row As DICT_BUSIRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DICT_BUSIDataTable = CType(MyBase.Clone,DICT_BUSIDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DICT_BUSIDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBusiId = MyBase.Columns("BusiId")
            Me.columnBusiName = MyBase.Columns("BusiName")
        End Sub

        Private Sub InitClass()
            Me.columnBusiId = New Global.System.Data.DataColumn("BusiId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusiId)
            Me.columnBusiName = New Global.System.Data.DataColumn("BusiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusiName)
            Me.columnBusiId.MaxLength = 12
            Me.columnBusiName.MaxLength = 15
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DICT_BUSIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DICT_BUSIRow)
        End Function
    End Class

    '''<summary>Row of table DICT_BUSI.</summary>
    Partial Public Class DICT_BUSIRow
        Inherits Global.System.Data.DataRow

        Private tableDICT_BUSI As DICT_BUSIDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDICT_BUSI = CType(Me.Table,DICT_BUSIDataTable)
        End Sub

        Public Property BusiId() As String
            Get
                Try 
                    Return CType(Me(Me.tableDICT_BUSI.BusiIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 DICT_BUSI 中列 BusiId 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableDICT_BUSI.BusiIdColumn) = value
            End Set
        End Property

        Public Property BusiName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDICT_BUSI.BusiNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 DICT_BUSI 中列 BusiName 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableDICT_BUSI.BusiNameColumn) = value
            End Set
        End Property

        Public Function IsBusiIdNull() As Boolean
            Return Me.IsNull(Me.tableDICT_BUSI.BusiIdColumn)
        End Function

        Public Sub SetBusiIdNull()
            Me(Me.tableDICT_BUSI.BusiIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBusiNameNull() As Boolean
            Return Me.IsNull(Me.tableDICT_BUSI.BusiNameColumn)
        End Function

        Public Sub SetBusiNameNull()
            Me(Me.tableDICT_BUSI.BusiNameColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
