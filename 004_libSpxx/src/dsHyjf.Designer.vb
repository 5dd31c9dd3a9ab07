Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsHyjf (HYJF: member points used or added), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsHyjf
    Inherits Global.System.Data.DataSet

    Private tableHYJF As HYJFDataTable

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
    Public ReadOnly Property HYJF() As HYJFDataTable
        Get
            Return Me.tableHYJF
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsHyjf = CType(MyBase.Clone,dsHyjf)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableHYJF = CType(MyBase.Tables("HYJF"),HYJFDataTable)
        If (Not (Me.tableHYJF) Is Nothing) Then
            Me.tableHYJF.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsHyjf"
        Me.EnforceConstraints = true
        Me.tableHYJF = New HYJFDataTable()
        MyBase.Tables.Add(Me.tableHYJF)
    End Sub

    '''<summary>Table HYJF.</summary>
    Partial Public Class HYJFDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnHYID As Global.System.Data.DataColumn
        Private columnUSEDSCORE As Global.System.Data.DataColumn
        Private columnMEMOINFO As Global.System.Data.DataColumn
        Private columnCZY As Global.System.Data.DataColumn
        Private columnCRDATE As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "HYJF"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property HYIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHYID
            End Get
        End Property

        Public ReadOnly Property USEDSCOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSEDSCORE
            End Get
        End Property

        Public ReadOnly Property MEMOINFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMEMOINFO
            End Get
        End Property

        Public ReadOnly Property CZYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCZY
            End Get
        End Property

        Public ReadOnly Property CRDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRDATE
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As HYJFRow
            Get
                Return CType(Me.Rows(index),HYJFRow)
            End Get
        End Property

        Public Overloads Sub AddHYJFRow(ByVal row As HYJFRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewHYJFRow() As HYJFRow
            Return CType(Me.NewRow,HYJFRow)
        End Function

        Public Sub RemoveHYJFRow(ByVal row As HYJFRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As HYJFDataTable = CType(MyBase.Clone,HYJFDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New HYJFDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnHYID = MyBase.Columns("HYID")
            Me.columnUSEDSCORE = MyBase.Columns("USEDSCORE")
            Me.columnMEMOINFO = MyBase.Columns("MEMOINFO")
            Me.columnCZY = MyBase.Columns("CZY")
            Me.columnCRDATE = MyBase.Columns("CRDATE")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.columnHYID = New Global.System.Data.DataColumn("HYID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHYID)
            Me.columnUSEDSCORE = New Global.System.Data.DataColumn("USEDSCORE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSEDSCORE)
            Me.columnMEMOINFO = New Global.System.Data.DataColumn("MEMOINFO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEMOINFO)
            Me.columnCZY = New Global.System.Data.DataColumn("CZY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZY)
            Me.columnCRDATE = New Global.System.Data.DataColumn("CRDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRDATE)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnHYID.MaxLength = 50
            Me.columnMEMOINFO.MaxLength = 100
            Me.columnCZY.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HYJFRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HYJFRow)
        End Function
    End Class

    '''<summary>Row of table HYJF.</summary>
    Partial Public Class HYJFRow
        Inherits Global.System.Data.DataRow

        Private tableHYJF As HYJFDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHYJF = CType(Me.Table,HYJFDataTable)
        End Sub

        Public Property HYID() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.HYIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 HYID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.HYIDColumn) = value
            End Set
        End Property

        Public Property USEDSCORE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.USEDSCOREColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 USEDSCORE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.USEDSCOREColumn) = value
            End Set
        End Property

        Public Property MEMOINFO() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.MEMOINFOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 MEMOINFO 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.MEMOINFOColumn) = value
            End Set
        End Property

        Public Property CZY() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.CZYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 CZY 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.CZYColumn) = value
            End Set
        End Property

        Public Property CRDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.CRDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 CRDATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.CRDATEColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYJF.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYJF 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYJF.VV_IDColumn) = value
            End Set
        End Property

        Public Function IsHYIDNull() As Boolean
            Return Me.IsNull(Me.tableHYJF.HYIDColumn)
        End Function

        Public Sub SetHYIDNull()
            Me(Me.tableHYJF.HYIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSEDSCORENull() As Boolean
            Return Me.IsNull(Me.tableHYJF.USEDSCOREColumn)
        End Function

        Public Sub SetUSEDSCORENull()
            Me(Me.tableHYJF.USEDSCOREColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMEMOINFONull() As Boolean
            Return Me.IsNull(Me.tableHYJF.MEMOINFOColumn)
        End Function

        Public Sub SetMEMOINFONull()
            Me(Me.tableHYJF.MEMOINFOColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCZYNull() As Boolean
            Return Me.IsNull(Me.tableHYJF.CZYColumn)
        End Function

        Public Sub SetCZYNull()
            Me(Me.tableHYJF.CZYColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCRDATENull() As Boolean
            Return Me.IsNull(Me.tableHYJF.CRDATEColumn)
        End Function

        Public Sub SetCRDATENull()
            Me(Me.tableHYJF.CRDATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tableHYJF.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tableHYJF.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tableHYJF.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tableHYJF.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
