Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsHyxx (HYXX: members), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsHyxx
    Inherits Global.System.Data.DataSet

    Private tableHYXX As HYXXDataTable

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
    Public ReadOnly Property HYXX() As HYXXDataTable
        Get
            Return Me.tableHYXX
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsHyxx = CType(MyBase.Clone,dsHyxx)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableHYXX = CType(MyBase.Tables("HYXX"),HYXXDataTable)
        If (Not (Me.tableHYXX) Is Nothing) Then
            Me.tableHYXX.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsHyxx"
        Me.EnforceConstraints = true
        Me.tableHYXX = New HYXXDataTable()
        MyBase.Tables.Add(Me.tableHYXX)
    End Sub

    '''<summary>Table HYXX.</summary>
    Partial Public Class HYXXDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCZID As Global.System.Data.DataColumn
        Private columnID As Global.System.Data.DataColumn
        Private columnNAME As Global.System.Data.DataColumn
        Private columnCARDTYPE As Global.System.Data.DataColumn
        Private columnGRADE As Global.System.Data.DataColumn
        Private columnSCORE As Global.System.Data.DataColumn
        Private columnMOBILE As Global.System.Data.DataColumn
        Private columnIDCARD As Global.System.Data.DataColumn
        Private columnADDR As Global.System.Data.DataColumn
        Private columnSTARTDATE As Global.System.Data.DataColumn
        Private columnENDDATE As Global.System.Data.DataColumn
        Private columnUSEDSCORE As Global.System.Data.DataColumn
        Private columnUSEDCOUNT As Global.System.Data.DataColumn
        Private columnMEMOINFO As Global.System.Data.DataColumn
        Private columnCZY As Global.System.Data.DataColumn
        Private columnUSESTATE As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn
        Private columnVV_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "HYXX"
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

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Public ReadOnly Property NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAME
            End Get
        End Property

        Public ReadOnly Property CARDTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCARDTYPE
            End Get
        End Property

        Public ReadOnly Property GRADEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGRADE
            End Get
        End Property

        Public ReadOnly Property SCOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCORE
            End Get
        End Property

        Public ReadOnly Property MOBILEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMOBILE
            End Get
        End Property

        Public ReadOnly Property IDCARDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCARD
            End Get
        End Property

        Public ReadOnly Property ADDRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnADDR
            End Get
        End Property

        Public ReadOnly Property STARTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTARTDATE
            End Get
        End Property

        Public ReadOnly Property ENDDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENDDATE
            End Get
        End Property

        Public ReadOnly Property USEDSCOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSEDSCORE
            End Get
        End Property

        Public ReadOnly Property USEDCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSEDCOUNT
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

        Public ReadOnly Property USESTATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSESTATE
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As HYXXRow
            Get
                Return CType(Me.Rows(index),HYXXRow)
            End Get
        End Property

        Public Overloads Sub AddHYXXRow(ByVal row As HYXXRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewHYXXRow() As HYXXRow
            Return CType(Me.NewRow,HYXXRow)
        End Function

        Public Sub RemoveHYXXRow(ByVal row As HYXXRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As HYXXDataTable = CType(MyBase.Clone,HYXXDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New HYXXDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCZID = MyBase.Columns("CZID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnNAME = MyBase.Columns("NAME")
            Me.columnCARDTYPE = MyBase.Columns("CARDTYPE")
            Me.columnGRADE = MyBase.Columns("GRADE")
            Me.columnSCORE = MyBase.Columns("SCORE")
            Me.columnMOBILE = MyBase.Columns("MOBILE")
            Me.columnIDCARD = MyBase.Columns("IDCARD")
            Me.columnADDR = MyBase.Columns("ADDR")
            Me.columnSTARTDATE = MyBase.Columns("STARTDATE")
            Me.columnENDDATE = MyBase.Columns("ENDDATE")
            Me.columnUSEDSCORE = MyBase.Columns("USEDSCORE")
            Me.columnUSEDCOUNT = MyBase.Columns("USEDCOUNT")
            Me.columnMEMOINFO = MyBase.Columns("MEMOINFO")
            Me.columnCZY = MyBase.Columns("CZY")
            Me.columnUSESTATE = MyBase.Columns("USESTATE")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
            Me.columnVV_ID = MyBase.Columns("VV_ID")
        End Sub

        Private Sub InitClass()
            Me.columnCZID = New Global.System.Data.DataColumn("CZID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNAME = New Global.System.Data.DataColumn("NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            Me.columnCARDTYPE = New Global.System.Data.DataColumn("CARDTYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCARDTYPE)
            Me.columnGRADE = New Global.System.Data.DataColumn("GRADE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRADE)
            Me.columnSCORE = New Global.System.Data.DataColumn("SCORE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSCORE)
            Me.columnMOBILE = New Global.System.Data.DataColumn("MOBILE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOBILE)
            Me.columnIDCARD = New Global.System.Data.DataColumn("IDCARD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCARD)
            Me.columnADDR = New Global.System.Data.DataColumn("ADDR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADDR)
            Me.columnSTARTDATE = New Global.System.Data.DataColumn("STARTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTARTDATE)
            Me.columnENDDATE = New Global.System.Data.DataColumn("ENDDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENDDATE)
            Me.columnUSEDSCORE = New Global.System.Data.DataColumn("USEDSCORE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSEDSCORE)
            Me.columnUSEDCOUNT = New Global.System.Data.DataColumn("USEDCOUNT", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSEDCOUNT)
            Me.columnMEMOINFO = New Global.System.Data.DataColumn("MEMOINFO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMEMOINFO)
            Me.columnCZY = New Global.System.Data.DataColumn("CZY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZY)
            Me.columnUSESTATE = New Global.System.Data.DataColumn("USESTATE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSESTATE)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnCZID.MaxLength = 24
            Me.columnID.MaxLength = 50
            Me.columnNAME.MaxLength = 50
            Me.columnCARDTYPE.MaxLength = 10
            Me.columnMOBILE.MaxLength = 100
            Me.columnIDCARD.MaxLength = 18
            Me.columnADDR.MaxLength = 100
            Me.columnMEMOINFO.MaxLength = 100
            Me.columnCZY.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HYXXRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HYXXRow)
        End Function
    End Class

    '''<summary>Row of table HYXX.</summary>
    Partial Public Class HYXXRow
        Inherits Global.System.Data.DataRow

        Private tableHYXX As HYXXDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHYXX = CType(Me.Table,HYXXDataTable)
        End Sub

        Public Property CZID() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.CZIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 CZID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.CZIDColumn) = value
            End Set
        End Property

        Public Property ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.IDColumn) = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.NAMEColumn) = value
            End Set
        End Property

        Public Property CARDTYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.CARDTYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 CARDTYPE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.CARDTYPEColumn) = value
            End Set
        End Property

        Public Property GRADE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.GRADEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 GRADE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.GRADEColumn) = value
            End Set
        End Property

        Public Property SCORE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.SCOREColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 SCORE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.SCOREColumn) = value
            End Set
        End Property

        Public Property MOBILE() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.MOBILEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 MOBILE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.MOBILEColumn) = value
            End Set
        End Property

        Public Property IDCARD() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.IDCARDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 IDCARD 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.IDCARDColumn) = value
            End Set
        End Property

        Public Property ADDR() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.ADDRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 ADDR 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.ADDRColumn) = value
            End Set
        End Property

        Public Property STARTDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.STARTDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 STARTDATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.STARTDATEColumn) = value
            End Set
        End Property

        Public Property ENDDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.ENDDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 ENDDATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.ENDDATEColumn) = value
            End Set
        End Property

        Public Property USEDSCORE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.USEDSCOREColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 USEDSCORE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.USEDSCOREColumn) = value
            End Set
        End Property

        Public Property USEDCOUNT() As Short
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.USEDCOUNTColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 USEDCOUNT 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.USEDCOUNTColumn) = value
            End Set
        End Property

        Public Property MEMOINFO() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.MEMOINFOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 MEMOINFO 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.MEMOINFOColumn) = value
            End Set
        End Property

        Public Property CZY() As String
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.CZYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 CZY 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.CZYColumn) = value
            End Set
        End Property

        Public Property USESTATE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.USESTATEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 USESTATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.USESTATEColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.CO_IDColumn) = value
            End Set
        End Property

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableHYXX.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 HYXX 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableHYXX.VV_IDColumn) = value
            End Set
        End Property

        Public Function IsCZIDNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.CZIDColumn)
        End Function

        Public Sub SetCZIDNull()
            Me(Me.tableHYXX.CZIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.IDColumn)
        End Function

        Public Sub SetIDNull()
            Me(Me.tableHYXX.IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.NAMEColumn)
        End Function

        Public Sub SetNAMENull()
            Me(Me.tableHYXX.NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCARDTYPENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.CARDTYPEColumn)
        End Function

        Public Sub SetCARDTYPENull()
            Me(Me.tableHYXX.CARDTYPEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGRADENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.GRADEColumn)
        End Function

        Public Sub SetGRADENull()
            Me(Me.tableHYXX.GRADEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSCORENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.SCOREColumn)
        End Function

        Public Sub SetSCORENull()
            Me(Me.tableHYXX.SCOREColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMOBILENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.MOBILEColumn)
        End Function

        Public Sub SetMOBILENull()
            Me(Me.tableHYXX.MOBILEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIDCARDNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.IDCARDColumn)
        End Function

        Public Sub SetIDCARDNull()
            Me(Me.tableHYXX.IDCARDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsADDRNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.ADDRColumn)
        End Function

        Public Sub SetADDRNull()
            Me(Me.tableHYXX.ADDRColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSTARTDATENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.STARTDATEColumn)
        End Function

        Public Sub SetSTARTDATENull()
            Me(Me.tableHYXX.STARTDATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsENDDATENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.ENDDATEColumn)
        End Function

        Public Sub SetENDDATENull()
            Me(Me.tableHYXX.ENDDATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSEDSCORENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.USEDSCOREColumn)
        End Function

        Public Sub SetUSEDSCORENull()
            Me(Me.tableHYXX.USEDSCOREColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSEDCOUNTNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.USEDCOUNTColumn)
        End Function

        Public Sub SetUSEDCOUNTNull()
            Me(Me.tableHYXX.USEDCOUNTColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMEMOINFONull() As Boolean
            Return Me.IsNull(Me.tableHYXX.MEMOINFOColumn)
        End Function

        Public Sub SetMEMOINFONull()
            Me(Me.tableHYXX.MEMOINFOColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCZYNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.CZYColumn)
        End Function

        Public Sub SetCZYNull()
            Me(Me.tableHYXX.CZYColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSESTATENull() As Boolean
            Return Me.IsNull(Me.tableHYXX.USESTATEColumn)
        End Function

        Public Sub SetUSESTATENull()
            Me(Me.tableHYXX.USESTATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tableHYXX.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tableHYXX.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tableHYXX.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
