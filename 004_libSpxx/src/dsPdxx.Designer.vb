Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsPdxx (PDXX: stocktake counts), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsPdxx
    Inherits Global.System.Data.DataSet

    Private tablePDXX As PDXXDataTable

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
    Public ReadOnly Property PDXX() As PDXXDataTable
        Get
            Return Me.tablePDXX
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsPdxx = CType(MyBase.Clone,dsPdxx)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tablePDXX = CType(MyBase.Tables("PDXX"),PDXXDataTable)
        If (Not (Me.tablePDXX) Is Nothing) Then
            Me.tablePDXX.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPdxx"
        Me.EnforceConstraints = true
        Me.tablePDXX = New PDXXDataTable()
        MyBase.Tables.Add(Me.tablePDXX)
    End Sub

    '''<summary>Table PDXX.</summary>
    Partial Public Class PDXXDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCZY As Global.System.Data.DataColumn
        Private columnSPTM As Global.System.Data.DataColumn
        Private columnPDSL As Global.System.Data.DataColumn
        Private columnPDDATE As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PDXX"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property CZYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCZY
            End Get
        End Property

        Public ReadOnly Property SPTMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPTM
            End Get
        End Property

        Public ReadOnly Property PDSLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDSL
            End Get
        End Property

        Public ReadOnly Property PDDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPDDATE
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As PDXXRow
            Get
                Return CType(Me.Rows(index),PDXXRow)
            End Get
        End Property

        Public Overloads Sub AddPDXXRow(ByVal row As PDXXRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewPDXXRow() As PDXXRow
            Return CType(Me.NewRow,PDXXRow)
        End Function

        Public Sub RemovePDXXRow(ByVal row As PDXXRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PDXXDataTable = CType(MyBase.Clone,PDXXDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PDXXDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCZY = MyBase.Columns("CZY")
            Me.columnSPTM = MyBase.Columns("SPTM")
            Me.columnPDSL = MyBase.Columns("PDSL")
            Me.columnPDDATE = MyBase.Columns("PDDATE")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.columnCZY = New Global.System.Data.DataColumn("CZY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZY)
            Me.columnSPTM = New Global.System.Data.DataColumn("SPTM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPTM)
            Me.columnPDSL = New Global.System.Data.DataColumn("PDSL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDSL)
            Me.columnPDDATE = New Global.System.Data.DataColumn("PDDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDDATE)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnSPTM.MaxLength = 13
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PDXXRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PDXXRow)
        End Function
    End Class

    '''<summary>Row of table PDXX.</summary>
    Partial Public Class PDXXRow
        Inherits Global.System.Data.DataRow

        Private tablePDXX As PDXXDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePDXX = CType(Me.Table,PDXXDataTable)
        End Sub

        Public Property CZY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.CZYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 CZY 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.CZYColumn) = value
            End Set
        End Property

        Public Property SPTM() As String
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.SPTMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 SPTM 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.SPTMColumn) = value
            End Set
        End Property

        Public Property PDSL() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.PDSLColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 PDSL 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.PDSLColumn) = value
            End Set
        End Property

        Public Property PDDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.PDDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 PDDATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.PDDATEColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePDXX.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 PDXX 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tablePDXX.VV_IDColumn) = value
            End Set
        End Property

        Public Function IsCZYNull() As Boolean
            Return Me.IsNull(Me.tablePDXX.CZYColumn)
        End Function

        Public Sub SetCZYNull()
            Me(Me.tablePDXX.CZYColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSPTMNull() As Boolean
            Return Me.IsNull(Me.tablePDXX.SPTMColumn)
        End Function

        Public Sub SetSPTMNull()
            Me(Me.tablePDXX.SPTMColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPDSLNull() As Boolean
            Return Me.IsNull(Me.tablePDXX.PDSLColumn)
        End Function

        Public Sub SetPDSLNull()
            Me(Me.tablePDXX.PDSLColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsPDDATENull() As Boolean
            Return Me.IsNull(Me.tablePDXX.PDDATEColumn)
        End Function

        Public Sub SetPDDATENull()
            Me(Me.tablePDXX.PDDATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tablePDXX.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tablePDXX.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tablePDXX.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tablePDXX.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
