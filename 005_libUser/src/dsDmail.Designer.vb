' libUser.dsDmail: table DMAIL, one data mail (DMail) between VV users as frmDMail_Get lists it. IsSelected is the
' grid's tick ("True"/"False"); DDATA holds the mailed rows (DataSet XML with schema).
Option Strict Off
Option Explicit On

''' <summary>Typed DataSet dsDmail.</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsDmail")>  _
Partial Public Class dsDmail
    Inherits Global.System.Data.DataSet
    Private tableDMAIL As DMAILDataTable
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        Me.InitVars
    End Sub
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DMAIL() As DMAILDataTable
        Get
            Return Me.tableDMAIL
        End Get
    End Property
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsDmail = CType(MyBase.Clone,dsDmail)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    Friend Sub InitVars()
        Me.tableDMAIL = CType(MyBase.Tables("DMAIL"),DMAILDataTable)
        If (Not (Me.tableDMAIL) Is Nothing) Then
            Me.tableDMAIL.InitVars
        End If
    End Sub
    Private Sub InitClass()
        Me.DataSetName = "dsDmail"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsDmail.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDMAIL = New DMAILDataTable()
        MyBase.Tables.Add(Me.tableDMAIL)
    End Sub

        ''' <summary>Table DMAIL.</summary>
        <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
        Partial Public Class DMAILDataTable
            Inherits Global.System.Data.TypedTableBase(Of DMAILRow)
            Private columnIsSelected As Global.System.Data.DataColumn
            Private columnCZID As Global.System.Data.DataColumn
            Private columnVVFROM As Global.System.Data.DataColumn
            Private columnVVTO As Global.System.Data.DataColumn
            Private columnCRDATE As Global.System.Data.DataColumn
            Private columnENDDATE As Global.System.Data.DataColumn
            Private columnDTYPE As Global.System.Data.DataColumn
            Private columnDMEMO As Global.System.Data.DataColumn
            Private columnDDATA As Global.System.Data.DataColumn
            Public Sub New()
                MyBase.New
                Me.TableName = "DMAIL"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            Public ReadOnly Property IsSelectedColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnIsSelected
                End Get
            End Property
            Public ReadOnly Property CZIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCZID
                End Get
            End Property
            Public ReadOnly Property VVFROMColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVVFROM
                End Get
            End Property
            Public ReadOnly Property VVTOColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVVTO
                End Get
            End Property
            Public ReadOnly Property CRDATEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCRDATE
                End Get
            End Property
            Public ReadOnly Property ENDDATEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnENDDATE
                End Get
            End Property
            Public ReadOnly Property DTYPEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDTYPE
                End Get
            End Property
            Public ReadOnly Property DMEMOColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDMEMO
                End Get
            End Property
            Public ReadOnly Property DDATAColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDDATA
                End Get
            End Property
            <Global.System.ComponentModel.Browsable(false)> _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            Default Public ReadOnly Property Item(ByVal index As Integer) As DMAILRow
                Get
                    Return CType(Me.Rows(index),DMAILRow)
                End Get
            End Property
            Public Overloads Sub AddDMAILRow(ByVal row As DMAILRow)
                Me.Rows.Add(row)
            End Sub
            Public Function FindByCZID(ByVal CZID As String) As DMAILRow
                Return CType(Me.Rows.Find(New Object() {CZID}),DMAILRow)
            End Function
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As DMAILDataTable = CType(MyBase.Clone,DMAILDataTable)
                cln.InitVars
                Return cln
            End Function
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New DMAILDataTable()
            End Function
            Friend Sub InitVars()
                Me.columnIsSelected = MyBase.Columns("IsSelected")
                Me.columnCZID = MyBase.Columns("CZID")
                Me.columnVVFROM = MyBase.Columns("VVFROM")
                Me.columnVVTO = MyBase.Columns("VVTO")
                Me.columnCRDATE = MyBase.Columns("CRDATE")
                Me.columnENDDATE = MyBase.Columns("ENDDATE")
                Me.columnDTYPE = MyBase.Columns("DTYPE")
                Me.columnDMEMO = MyBase.Columns("DMEMO")
                Me.columnDDATA = MyBase.Columns("DDATA")
            End Sub
            Private Sub InitClass()
                Me.columnIsSelected = New Global.System.Data.DataColumn("IsSelected", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIsSelected)
                Me.columnCZID = New Global.System.Data.DataColumn("CZID", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCZID)
                Me.columnVVFROM = New Global.System.Data.DataColumn("VVFROM", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVVFROM)
                Me.columnVVTO = New Global.System.Data.DataColumn("VVTO", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVVTO)
                Me.columnCRDATE = New Global.System.Data.DataColumn("CRDATE", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCRDATE)
                Me.columnENDDATE = New Global.System.Data.DataColumn("ENDDATE", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnENDDATE)
                Me.columnDTYPE = New Global.System.Data.DataColumn("DTYPE", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDTYPE)
                Me.columnDMEMO = New Global.System.Data.DataColumn("DMEMO", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDMEMO)
                Me.columnDDATA = New Global.System.Data.DataColumn("DDATA", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnDDATA)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCZID}, true))
                Me.columnCZID.AllowDBNull = false
            End Sub
            Public Function NewDMAILRow() As DMAILRow
                Return CType(Me.NewRow,DMAILRow)
            End Function
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New DMAILRow(builder)
            End Function
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(DMAILRow)
            End Function
            Public Sub RemoveDMAILRow(ByVal row As DMAILRow)
                Me.Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>Row of table DMAIL.</summary>
        Partial Public Class DMAILRow
            Inherits Global.System.Data.DataRow
            Private tableDMAIL As DMAILDataTable
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableDMAIL = CType(Me.Table,DMAILDataTable)
            End Sub
            Public Property IsSelected() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.IsSelectedColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'IsSelected' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.IsSelectedColumn) = value
                End Set
            End Property
            Public Property CZID() As String
                Get
                    Return CType(Me(Me.tableDMAIL.CZIDColumn),String)
                End Get
                Set
                    Me(Me.tableDMAIL.CZIDColumn) = value
                End Set
            End Property
            Public Property VVFROM() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.VVFROMColumn),Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VVFROM' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.VVFROMColumn) = value
                End Set
            End Property
            Public Property VVTO() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.VVTOColumn),Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VVTO' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.VVTOColumn) = value
                End Set
            End Property
            Public Property CRDATE() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.CRDATEColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CRDATE' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.CRDATEColumn) = value
                End Set
            End Property
            Public Property ENDDATE() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.ENDDATEColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ENDDATE' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.ENDDATEColumn) = value
                End Set
            End Property
            Public Property DTYPE() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.DTYPEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'DTYPE' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.DTYPEColumn) = value
                End Set
            End Property
            Public Property DMEMO() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.DMEMOColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'DMEMO' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.DMEMOColumn) = value
                End Set
            End Property
            Public Property DDATA() As String
                Get
                    Try 
                        Return CType(Me(Me.tableDMAIL.DDATAColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'DDATA' in table 'DMAIL' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableDMAIL.DDATAColumn) = value
                End Set
            End Property
            Public Function IsIsSelectedNull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.IsSelectedColumn)
            End Function
            Public Sub SetIsSelectedNull()
                Me(Me.tableDMAIL.IsSelectedColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVVFROMNull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.VVFROMColumn)
            End Function
            Public Sub SetVVFROMNull()
                Me(Me.tableDMAIL.VVFROMColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVVTONull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.VVTOColumn)
            End Function
            Public Sub SetVVTONull()
                Me(Me.tableDMAIL.VVTOColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCRDATENull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.CRDATEColumn)
            End Function
            Public Sub SetCRDATENull()
                Me(Me.tableDMAIL.CRDATEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsENDDATENull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.ENDDATEColumn)
            End Function
            Public Sub SetENDDATENull()
                Me(Me.tableDMAIL.ENDDATEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsDTYPENull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.DTYPEColumn)
            End Function
            Public Sub SetDTYPENull()
                Me(Me.tableDMAIL.DTYPEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsDMEMONull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.DMEMOColumn)
            End Function
            Public Sub SetDMEMONull()
                Me(Me.tableDMAIL.DMEMOColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsDDATANull() As Boolean
                Return Me.IsNull(Me.tableDMAIL.DDATAColumn)
            End Function
            Public Sub SetDDATANull()
                Me(Me.tableDMAIL.DDATAColumn) = Global.System.Convert.DBNull
            End Sub
        End Class

End Class
