Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsVVInfo (VVINFO: contacts and suppliers), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsVVInfo
    Inherits Global.System.Data.DataSet

    Private tableVVINFO As VVINFODataTable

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
    Public ReadOnly Property VVINFO() As VVINFODataTable
        Get
            Return Me.tableVVINFO
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsVVInfo = CType(MyBase.Clone,dsVVInfo)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableVVINFO = CType(MyBase.Tables("VVINFO"),VVINFODataTable)
        If (Not (Me.tableVVINFO) Is Nothing) Then
            Me.tableVVINFO.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsVVInfo"
        Me.EnforceConstraints = true
        Me.tableVVINFO = New VVINFODataTable()
        MyBase.Tables.Add(Me.tableVVINFO)
    End Sub

    '''<summary>Table VVINFO.</summary>
    Partial Public Class VVINFODataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnVV_ID As Global.System.Data.DataColumn
        Private columnVV_GROUP As Global.System.Data.DataColumn
        Private columnVV_NAME As Global.System.Data.DataColumn
        Private columnVV_MOBILE As Global.System.Data.DataColumn
        Private columnVV_TEL As Global.System.Data.DataColumn
        Private columnVV_MAIL As Global.System.Data.DataColumn
        Private columnCONT As Global.System.Data.DataColumn
        Private columnIS_STORE As Global.System.Data.DataColumn
        Private columnIS_SUPPLIER As Global.System.Data.DataColumn
        Private columnIS_PRODUCER As Global.System.Data.DataColumn
        Private columnCO_NAME As Global.System.Data.DataColumn
        Private columnCO_ADDR As Global.System.Data.DataColumn
        Private columnCO_BUSI As Global.System.Data.DataColumn
        Private columnCO_DUTY As Global.System.Data.DataColumn
        Private columnCO_BANK As Global.System.Data.DataColumn
        Private columnCO_BANKACCOUNT As Global.System.Data.DataColumn
        Private columnCO_WEB As Global.System.Data.DataColumn
        Private columnCZY As Global.System.Data.DataColumn
        Private columnCRDATE As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VVINFO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_ID
            End Get
        End Property

        Public ReadOnly Property VV_GROUPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_GROUP
            End Get
        End Property

        Public ReadOnly Property VV_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_NAME
            End Get
        End Property

        Public ReadOnly Property VV_MOBILEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_MOBILE
            End Get
        End Property

        Public ReadOnly Property VV_TELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_TEL
            End Get
        End Property

        Public ReadOnly Property VV_MAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_MAIL
            End Get
        End Property

        Public ReadOnly Property CONTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONT
            End Get
        End Property

        Public ReadOnly Property IS_STOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_STORE
            End Get
        End Property

        Public ReadOnly Property IS_SUPPLIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_SUPPLIER
            End Get
        End Property

        Public ReadOnly Property IS_PRODUCERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_PRODUCER
            End Get
        End Property

        Public ReadOnly Property CO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_NAME
            End Get
        End Property

        Public ReadOnly Property CO_ADDRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_ADDR
            End Get
        End Property

        Public ReadOnly Property CO_BUSIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_BUSI
            End Get
        End Property

        Public ReadOnly Property CO_DUTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_DUTY
            End Get
        End Property

        Public ReadOnly Property CO_BANKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_BANK
            End Get
        End Property

        Public ReadOnly Property CO_BANKACCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_BANKACCOUNT
            End Get
        End Property

        Public ReadOnly Property CO_WEBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCO_WEB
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

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As VVINFORow
            Get
                Return CType(Me.Rows(index),VVINFORow)
            End Get
        End Property

        Public Overloads Sub AddVVINFORow(ByVal row As VVINFORow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewVVINFORow() As VVINFORow
            Return CType(Me.NewRow,VVINFORow)
        End Function

        Public Sub RemoveVVINFORow(ByVal row As VVINFORow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VVINFODataTable = CType(MyBase.Clone,VVINFODataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VVINFODataTable()
        End Function

        Friend Sub InitVars()
            Me.columnVV_ID = MyBase.Columns("VV_ID")
            Me.columnVV_GROUP = MyBase.Columns("VV_GROUP")
            Me.columnVV_NAME = MyBase.Columns("VV_NAME")
            Me.columnVV_MOBILE = MyBase.Columns("VV_MOBILE")
            Me.columnVV_TEL = MyBase.Columns("VV_TEL")
            Me.columnVV_MAIL = MyBase.Columns("VV_MAIL")
            Me.columnCONT = MyBase.Columns("CONT")
            Me.columnIS_STORE = MyBase.Columns("IS_STORE")
            Me.columnIS_SUPPLIER = MyBase.Columns("IS_SUPPLIER")
            Me.columnIS_PRODUCER = MyBase.Columns("IS_PRODUCER")
            Me.columnCO_NAME = MyBase.Columns("CO_NAME")
            Me.columnCO_ADDR = MyBase.Columns("CO_ADDR")
            Me.columnCO_BUSI = MyBase.Columns("CO_BUSI")
            Me.columnCO_DUTY = MyBase.Columns("CO_DUTY")
            Me.columnCO_BANK = MyBase.Columns("CO_BANK")
            Me.columnCO_BANKACCOUNT = MyBase.Columns("CO_BANKACCOUNT")
            Me.columnCO_WEB = MyBase.Columns("CO_WEB")
            Me.columnCZY = MyBase.Columns("CZY")
            Me.columnCRDATE = MyBase.Columns("CRDATE")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
        End Sub

        Private Sub InitClass()
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnVV_GROUP = New Global.System.Data.DataColumn("VV_GROUP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_GROUP)
            Me.columnVV_NAME = New Global.System.Data.DataColumn("VV_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_NAME)
            Me.columnVV_MOBILE = New Global.System.Data.DataColumn("VV_MOBILE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_MOBILE)
            Me.columnVV_TEL = New Global.System.Data.DataColumn("VV_TEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_TEL)
            Me.columnVV_MAIL = New Global.System.Data.DataColumn("VV_MAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_MAIL)
            Me.columnCONT = New Global.System.Data.DataColumn("CONT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONT)
            Me.columnIS_STORE = New Global.System.Data.DataColumn("IS_STORE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_STORE)
            Me.columnIS_SUPPLIER = New Global.System.Data.DataColumn("IS_SUPPLIER", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_SUPPLIER)
            Me.columnIS_PRODUCER = New Global.System.Data.DataColumn("IS_PRODUCER", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_PRODUCER)
            Me.columnCO_NAME = New Global.System.Data.DataColumn("CO_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_NAME)
            Me.columnCO_ADDR = New Global.System.Data.DataColumn("CO_ADDR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ADDR)
            Me.columnCO_BUSI = New Global.System.Data.DataColumn("CO_BUSI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_BUSI)
            Me.columnCO_DUTY = New Global.System.Data.DataColumn("CO_DUTY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_DUTY)
            Me.columnCO_BANK = New Global.System.Data.DataColumn("CO_BANK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_BANK)
            Me.columnCO_BANKACCOUNT = New Global.System.Data.DataColumn("CO_BANKACCOUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_BANKACCOUNT)
            Me.columnCO_WEB = New Global.System.Data.DataColumn("CO_WEB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_WEB)
            Me.columnCZY = New Global.System.Data.DataColumn("CZY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCZY)
            Me.columnCRDATE = New Global.System.Data.DataColumn("CRDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRDATE)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_GROUP.MaxLength = 10
            Me.columnVV_NAME.MaxLength = 30
            Me.columnVV_MOBILE.MaxLength = 20
            Me.columnVV_TEL.MaxLength = 20
            Me.columnVV_MAIL.MaxLength = 30
            Me.columnCONT.MaxLength = 30
            Me.columnCO_NAME.MaxLength = 50
            Me.columnCO_ADDR.MaxLength = 50
            Me.columnCO_BUSI.MaxLength = 100
            Me.columnCO_DUTY.MaxLength = 50
            Me.columnCO_BANK.MaxLength = 20
            Me.columnCO_BANKACCOUNT.MaxLength = 30
            Me.columnCO_WEB.MaxLength = 30
            Me.columnCZY.MaxLength = 20
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VVINFORow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VVINFORow)
        End Function
    End Class

    '''<summary>Row of table VVINFO.</summary>
    Partial Public Class VVINFORow
        Inherits Global.System.Data.DataRow

        Private tableVVINFO As VVINFODataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVVINFO = CType(Me.Table,VVINFODataTable)
        End Sub

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_IDColumn) = value
            End Set
        End Property

        Public Property VV_GROUP() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_GROUPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_GROUP 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_GROUPColumn) = value
            End Set
        End Property

        Public Property VV_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_NAMEColumn) = value
            End Set
        End Property

        Public Property VV_MOBILE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_MOBILEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_MOBILE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_MOBILEColumn) = value
            End Set
        End Property

        Public Property VV_TEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_TELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_TEL 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_TELColumn) = value
            End Set
        End Property

        Public Property VV_MAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.VV_MAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 VV_MAIL 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.VV_MAILColumn) = value
            End Set
        End Property

        Public Property CONT() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CONTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CONT 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CONTColumn) = value
            End Set
        End Property

        Public Property IS_STORE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.IS_STOREColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 IS_STORE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.IS_STOREColumn) = value
            End Set
        End Property

        Public Property IS_SUPPLIER() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.IS_SUPPLIERColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 IS_SUPPLIER 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.IS_SUPPLIERColumn) = value
            End Set
        End Property

        Public Property IS_PRODUCER() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.IS_PRODUCERColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 IS_PRODUCER 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.IS_PRODUCERColumn) = value
            End Set
        End Property

        Public Property CO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_NAMEColumn) = value
            End Set
        End Property

        Public Property CO_ADDR() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_ADDRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_ADDR 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_ADDRColumn) = value
            End Set
        End Property

        Public Property CO_BUSI() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_BUSIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_BUSI 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_BUSIColumn) = value
            End Set
        End Property

        Public Property CO_DUTY() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_DUTYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_DUTY 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_DUTYColumn) = value
            End Set
        End Property

        Public Property CO_BANK() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_BANKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_BANK 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_BANKColumn) = value
            End Set
        End Property

        Public Property CO_BANKACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_BANKACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_BANKACCOUNT 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_BANKACCOUNTColumn) = value
            End Set
        End Property

        Public Property CO_WEB() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_WEBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_WEB 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_WEBColumn) = value
            End Set
        End Property

        Public Property CZY() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CZYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CZY 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CZYColumn) = value
            End Set
        End Property

        Public Property CRDATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CRDATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CRDATE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CRDATEColumn) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVVINFO.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVINFO 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVINFO.CO_IDColumn) = value
            End Set
        End Property

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tableVVINFO.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_GROUPNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_GROUPColumn)
        End Function

        Public Sub SetVV_GROUPNull()
            Me(Me.tableVVINFO.VV_GROUPColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_NAMEColumn)
        End Function

        Public Sub SetVV_NAMENull()
            Me(Me.tableVVINFO.VV_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_MOBILENull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_MOBILEColumn)
        End Function

        Public Sub SetVV_MOBILENull()
            Me(Me.tableVVINFO.VV_MOBILEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_TELNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_TELColumn)
        End Function

        Public Sub SetVV_TELNull()
            Me(Me.tableVVINFO.VV_TELColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_MAILNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.VV_MAILColumn)
        End Function

        Public Sub SetVV_MAILNull()
            Me(Me.tableVVINFO.VV_MAILColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCONTNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CONTColumn)
        End Function

        Public Sub SetCONTNull()
            Me(Me.tableVVINFO.CONTColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIS_STORENull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.IS_STOREColumn)
        End Function

        Public Sub SetIS_STORENull()
            Me(Me.tableVVINFO.IS_STOREColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIS_SUPPLIERNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.IS_SUPPLIERColumn)
        End Function

        Public Sub SetIS_SUPPLIERNull()
            Me(Me.tableVVINFO.IS_SUPPLIERColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIS_PRODUCERNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.IS_PRODUCERColumn)
        End Function

        Public Sub SetIS_PRODUCERNull()
            Me(Me.tableVVINFO.IS_PRODUCERColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_NAMEColumn)
        End Function

        Public Sub SetCO_NAMENull()
            Me(Me.tableVVINFO.CO_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_ADDRNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_ADDRColumn)
        End Function

        Public Sub SetCO_ADDRNull()
            Me(Me.tableVVINFO.CO_ADDRColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_BUSINull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_BUSIColumn)
        End Function

        Public Sub SetCO_BUSINull()
            Me(Me.tableVVINFO.CO_BUSIColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_DUTYNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_DUTYColumn)
        End Function

        Public Sub SetCO_DUTYNull()
            Me(Me.tableVVINFO.CO_DUTYColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_BANKNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_BANKColumn)
        End Function

        Public Sub SetCO_BANKNull()
            Me(Me.tableVVINFO.CO_BANKColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_BANKACCOUNTNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_BANKACCOUNTColumn)
        End Function

        Public Sub SetCO_BANKACCOUNTNull()
            Me(Me.tableVVINFO.CO_BANKACCOUNTColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_WEBNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_WEBColumn)
        End Function

        Public Sub SetCO_WEBNull()
            Me(Me.tableVVINFO.CO_WEBColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCZYNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CZYColumn)
        End Function

        Public Sub SetCZYNull()
            Me(Me.tableVVINFO.CZYColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCRDATENull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CRDATEColumn)
        End Function

        Public Sub SetCRDATENull()
            Me(Me.tableVVINFO.CRDATEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tableVVINFO.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tableVVINFO.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
