' libUser.dsVVUserInfo, the DataSet half of the user-centre TableAdapters (dsVVUserInfoTableAdapters):
' tables VVUSERS, VVCOINFO and VVUSERINFO with the columns and types the adapters' SQL and parameters use.
Option Strict Off
Option Explicit On

''' <summary>Typed DataSet dsVVUserInfo.</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsVVUserInfo")>  _
Partial Public Class dsVVUserInfo
    Inherits Global.System.Data.DataSet
    Private tableVVUSERS As VVUSERSDataTable
    Private tableVVCOINFO As VVCOINFODataTable
    Private tableVVUSERINFO As VVUSERINFODataTable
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
    Public ReadOnly Property VVUSERS() As VVUSERSDataTable
        Get
            Return Me.tableVVUSERS
        End Get
    End Property
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VVCOINFO() As VVCOINFODataTable
        Get
            Return Me.tableVVCOINFO
        End Get
    End Property
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VVUSERINFO() As VVUSERINFODataTable
        Get
            Return Me.tableVVUSERINFO
        End Get
    End Property
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsVVUserInfo = CType(MyBase.Clone,dsVVUserInfo)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    Friend Sub InitVars()
        Me.tableVVUSERS = CType(MyBase.Tables("VVUSERS"),VVUSERSDataTable)
        If (Not (Me.tableVVUSERS) Is Nothing) Then
            Me.tableVVUSERS.InitVars
        End If
        Me.tableVVCOINFO = CType(MyBase.Tables("VVCOINFO"),VVCOINFODataTable)
        If (Not (Me.tableVVCOINFO) Is Nothing) Then
            Me.tableVVCOINFO.InitVars
        End If
        Me.tableVVUSERINFO = CType(MyBase.Tables("VVUSERINFO"),VVUSERINFODataTable)
        If (Not (Me.tableVVUSERINFO) Is Nothing) Then
            Me.tableVVUSERINFO.InitVars
        End If
    End Sub
    Private Sub InitClass()
        Me.DataSetName = "dsVVUserInfo"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsVVUserInfo.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableVVUSERS = New VVUSERSDataTable()
        MyBase.Tables.Add(Me.tableVVUSERS)
        Me.tableVVCOINFO = New VVCOINFODataTable()
        MyBase.Tables.Add(Me.tableVVCOINFO)
        Me.tableVVUSERINFO = New VVUSERINFODataTable()
        MyBase.Tables.Add(Me.tableVVUSERINFO)
    End Sub

        ''' <summary>Table VVUSERS.</summary>
        <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
        Partial Public Class VVUSERSDataTable
            Inherits Global.System.Data.TypedTableBase(Of VVUSERSRow)
            Private columnVV_ID As Global.System.Data.DataColumn
            Private columnCZ_ID As Global.System.Data.DataColumn
            Private columnVV_NAME As Global.System.Data.DataColumn
            Private columnVV_PWD As Global.System.Data.DataColumn
            Private columnVV_MOBILE As Global.System.Data.DataColumn
            Private columnVV_TEL As Global.System.Data.DataColumn
            Private columnVV_MAIL As Global.System.Data.DataColumn
            Private columnADDR1 As Global.System.Data.DataColumn
            Private columnADDR2 As Global.System.Data.DataColumn
            Private columnADDR3 As Global.System.Data.DataColumn
            Private columnADDR4 As Global.System.Data.DataColumn
            Private columnADDR5 As Global.System.Data.DataColumn
            Private columnCONT As Global.System.Data.DataColumn
            Private columnASK1 As Global.System.Data.DataColumn
            Private columnANS1 As Global.System.Data.DataColumn
            Private columnASK2 As Global.System.Data.DataColumn
            Private columnANS2 As Global.System.Data.DataColumn
            Private columnASK3 As Global.System.Data.DataColumn
            Private columnANS3 As Global.System.Data.DataColumn
            Private columnSTATE As Global.System.Data.DataColumn
            Private columnGRADE As Global.System.Data.DataColumn
            Private columnREMAIN As Global.System.Data.DataColumn
            Private columnGOLDS As Global.System.Data.DataColumn
            Private columnLogIp As Global.System.Data.DataColumn
            Private columnLogTime As Global.System.Data.DataColumn
            Private columnLogVer As Global.System.Data.DataColumn
            Private columnUSERGROUP As Global.System.Data.DataColumn
            Private columnWORKGROUP As Global.System.Data.DataColumn
            Private columnMEMO As Global.System.Data.DataColumn
            Private columnQRY_PWD As Global.System.Data.DataColumn
            Private columnVV_TEACHER As Global.System.Data.DataColumn
            Public Sub New()
                MyBase.New
                Me.TableName = "VVUSERS"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_ID
                End Get
            End Property
            Public ReadOnly Property CZ_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCZ_ID
                End Get
            End Property
            Public ReadOnly Property VV_NAMEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_NAME
                End Get
            End Property
            Public ReadOnly Property VV_PWDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_PWD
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
            Public ReadOnly Property ADDR1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnADDR1
                End Get
            End Property
            Public ReadOnly Property ADDR2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnADDR2
                End Get
            End Property
            Public ReadOnly Property ADDR3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnADDR3
                End Get
            End Property
            Public ReadOnly Property ADDR4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnADDR4
                End Get
            End Property
            Public ReadOnly Property ADDR5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnADDR5
                End Get
            End Property
            Public ReadOnly Property CONTColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCONT
                End Get
            End Property
            Public ReadOnly Property ASK1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnASK1
                End Get
            End Property
            Public ReadOnly Property ANS1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnANS1
                End Get
            End Property
            Public ReadOnly Property ASK2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnASK2
                End Get
            End Property
            Public ReadOnly Property ANS2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnANS2
                End Get
            End Property
            Public ReadOnly Property ASK3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnASK3
                End Get
            End Property
            Public ReadOnly Property ANS3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnANS3
                End Get
            End Property
            Public ReadOnly Property STATEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSTATE
                End Get
            End Property
            Public ReadOnly Property GRADEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnGRADE
                End Get
            End Property
            Public ReadOnly Property REMAINColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnREMAIN
                End Get
            End Property
            Public ReadOnly Property GOLDSColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnGOLDS
                End Get
            End Property
            Public ReadOnly Property LogIpColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLogIp
                End Get
            End Property
            Public ReadOnly Property LogTimeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLogTime
                End Get
            End Property
            Public ReadOnly Property LogVerColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLogVer
                End Get
            End Property
            Public ReadOnly Property USERGROUPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUSERGROUP
                End Get
            End Property
            Public ReadOnly Property WORKGROUPColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnWORKGROUP
                End Get
            End Property
            Public ReadOnly Property MEMOColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnMEMO
                End Get
            End Property
            Public ReadOnly Property QRY_PWDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnQRY_PWD
                End Get
            End Property
            Public ReadOnly Property VV_TEACHERColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_TEACHER
                End Get
            End Property
            <Global.System.ComponentModel.Browsable(false)> _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            Default Public ReadOnly Property Item(ByVal index As Integer) As VVUSERSRow
                Get
                    Return CType(Me.Rows(index),VVUSERSRow)
                End Get
            End Property
            Public Overloads Sub AddVVUSERSRow(ByVal row As VVUSERSRow)
                Me.Rows.Add(row)
            End Sub
            Public Function FindByVV_ID(ByVal VV_ID As Decimal) As VVUSERSRow
                Return CType(Me.Rows.Find(New Object() {VV_ID}),VVUSERSRow)
            End Function
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As VVUSERSDataTable = CType(MyBase.Clone,VVUSERSDataTable)
                cln.InitVars
                Return cln
            End Function
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New VVUSERSDataTable()
            End Function
            Friend Sub InitVars()
                Me.columnVV_ID = MyBase.Columns("VV_ID")
                Me.columnCZ_ID = MyBase.Columns("CZ_ID")
                Me.columnVV_NAME = MyBase.Columns("VV_NAME")
                Me.columnVV_PWD = MyBase.Columns("VV_PWD")
                Me.columnVV_MOBILE = MyBase.Columns("VV_MOBILE")
                Me.columnVV_TEL = MyBase.Columns("VV_TEL")
                Me.columnVV_MAIL = MyBase.Columns("VV_MAIL")
                Me.columnADDR1 = MyBase.Columns("ADDR1")
                Me.columnADDR2 = MyBase.Columns("ADDR2")
                Me.columnADDR3 = MyBase.Columns("ADDR3")
                Me.columnADDR4 = MyBase.Columns("ADDR4")
                Me.columnADDR5 = MyBase.Columns("ADDR5")
                Me.columnCONT = MyBase.Columns("CONT")
                Me.columnASK1 = MyBase.Columns("ASK1")
                Me.columnANS1 = MyBase.Columns("ANS1")
                Me.columnASK2 = MyBase.Columns("ASK2")
                Me.columnANS2 = MyBase.Columns("ANS2")
                Me.columnASK3 = MyBase.Columns("ASK3")
                Me.columnANS3 = MyBase.Columns("ANS3")
                Me.columnSTATE = MyBase.Columns("STATE")
                Me.columnGRADE = MyBase.Columns("GRADE")
                Me.columnREMAIN = MyBase.Columns("REMAIN")
                Me.columnGOLDS = MyBase.Columns("GOLDS")
                Me.columnLogIp = MyBase.Columns("LogIp")
                Me.columnLogTime = MyBase.Columns("LogTime")
                Me.columnLogVer = MyBase.Columns("LogVer")
                Me.columnUSERGROUP = MyBase.Columns("USERGROUP")
                Me.columnWORKGROUP = MyBase.Columns("WORKGROUP")
                Me.columnMEMO = MyBase.Columns("MEMO")
                Me.columnQRY_PWD = MyBase.Columns("QRY_PWD")
                Me.columnVV_TEACHER = MyBase.Columns("VV_TEACHER")
            End Sub
            Private Sub InitClass()
                Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_ID)
                Me.columnCZ_ID = New Global.System.Data.DataColumn("CZ_ID", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCZ_ID)
                Me.columnVV_NAME = New Global.System.Data.DataColumn("VV_NAME", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_NAME)
                Me.columnVV_PWD = New Global.System.Data.DataColumn("VV_PWD", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_PWD)
                Me.columnVV_MOBILE = New Global.System.Data.DataColumn("VV_MOBILE", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_MOBILE)
                Me.columnVV_TEL = New Global.System.Data.DataColumn("VV_TEL", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_TEL)
                Me.columnVV_MAIL = New Global.System.Data.DataColumn("VV_MAIL", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_MAIL)
                Me.columnADDR1 = New Global.System.Data.DataColumn("ADDR1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnADDR1)
                Me.columnADDR2 = New Global.System.Data.DataColumn("ADDR2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnADDR2)
                Me.columnADDR3 = New Global.System.Data.DataColumn("ADDR3", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnADDR3)
                Me.columnADDR4 = New Global.System.Data.DataColumn("ADDR4", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnADDR4)
                Me.columnADDR5 = New Global.System.Data.DataColumn("ADDR5", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnADDR5)
                Me.columnCONT = New Global.System.Data.DataColumn("CONT", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCONT)
                Me.columnASK1 = New Global.System.Data.DataColumn("ASK1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnASK1)
                Me.columnANS1 = New Global.System.Data.DataColumn("ANS1", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnANS1)
                Me.columnASK2 = New Global.System.Data.DataColumn("ASK2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnASK2)
                Me.columnANS2 = New Global.System.Data.DataColumn("ANS2", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnANS2)
                Me.columnASK3 = New Global.System.Data.DataColumn("ASK3", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnASK3)
                Me.columnANS3 = New Global.System.Data.DataColumn("ANS3", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnANS3)
                Me.columnSTATE = New Global.System.Data.DataColumn("STATE", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSTATE)
                Me.columnGRADE = New Global.System.Data.DataColumn("GRADE", GetType(Global.System.Int16), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGRADE)
                Me.columnREMAIN = New Global.System.Data.DataColumn("REMAIN", GetType(Global.System.Int16), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnREMAIN)
                Me.columnGOLDS = New Global.System.Data.DataColumn("GOLDS", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGOLDS)
                Me.columnLogIp = New Global.System.Data.DataColumn("LogIp", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLogIp)
                Me.columnLogTime = New Global.System.Data.DataColumn("LogTime", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLogTime)
                Me.columnLogVer = New Global.System.Data.DataColumn("LogVer", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnLogVer)
                Me.columnUSERGROUP = New Global.System.Data.DataColumn("USERGROUP", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUSERGROUP)
                Me.columnWORKGROUP = New Global.System.Data.DataColumn("WORKGROUP", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWORKGROUP)
                Me.columnMEMO = New Global.System.Data.DataColumn("MEMO", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnMEMO)
                Me.columnQRY_PWD = New Global.System.Data.DataColumn("QRY_PWD", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnQRY_PWD)
                Me.columnVV_TEACHER = New Global.System.Data.DataColumn("VV_TEACHER", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_TEACHER)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnVV_ID}, true))
                Me.columnVV_ID.AutoIncrement = true
                Me.columnVV_ID.AutoIncrementSeed = -1
                Me.columnVV_ID.AutoIncrementStep = -1
                Me.columnVV_ID.AllowDBNull = false
                Me.columnVV_NAME.AllowDBNull = false
                Me.columnVV_PWD.AllowDBNull = false
                Me.columnASK1.AllowDBNull = false
                Me.columnANS1.AllowDBNull = false
                Me.columnASK2.AllowDBNull = false
                Me.columnANS2.AllowDBNull = false
                Me.columnASK3.AllowDBNull = false
                Me.columnANS3.AllowDBNull = false
            End Sub
            Public Function NewVVUSERSRow() As VVUSERSRow
                Return CType(Me.NewRow,VVUSERSRow)
            End Function
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New VVUSERSRow(builder)
            End Function
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(VVUSERSRow)
            End Function
            Public Sub RemoveVVUSERSRow(ByVal row As VVUSERSRow)
                Me.Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>Row of table VVUSERS.</summary>
        Partial Public Class VVUSERSRow
            Inherits Global.System.Data.DataRow
            Private tableVVUSERS As VVUSERSDataTable
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableVVUSERS = CType(Me.Table,VVUSERSDataTable)
            End Sub
            Public Property VV_ID() As Decimal
                Get
                    Return CType(Me(Me.tableVVUSERS.VV_IDColumn),Decimal)
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_IDColumn) = value
                End Set
            End Property
            Public Property CZ_ID() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.CZ_IDColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CZ_ID' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.CZ_IDColumn) = value
                End Set
            End Property
            Public Property VV_NAME() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.VV_NAMEColumn),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_NAMEColumn) = value
                End Set
            End Property
            Public Property VV_PWD() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.VV_PWDColumn),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_PWDColumn) = value
                End Set
            End Property
            Public Property VV_MOBILE() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.VV_MOBILEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_MOBILE' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_MOBILEColumn) = value
                End Set
            End Property
            Public Property VV_TEL() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.VV_TELColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_TEL' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_TELColumn) = value
                End Set
            End Property
            Public Property VV_MAIL() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.VV_MAILColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_MAIL' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_MAILColumn) = value
                End Set
            End Property
            Public Property ADDR1() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.ADDR1Column),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ADDR1' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.ADDR1Column) = value
                End Set
            End Property
            Public Property ADDR2() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.ADDR2Column),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ADDR2' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.ADDR2Column) = value
                End Set
            End Property
            Public Property ADDR3() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.ADDR3Column),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ADDR3' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.ADDR3Column) = value
                End Set
            End Property
            Public Property ADDR4() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.ADDR4Column),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ADDR4' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.ADDR4Column) = value
                End Set
            End Property
            Public Property ADDR5() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.ADDR5Column),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ADDR5' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.ADDR5Column) = value
                End Set
            End Property
            Public Property CONT() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.CONTColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CONT' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.CONTColumn) = value
                End Set
            End Property
            Public Property ASK1() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ASK1Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ASK1Column) = value
                End Set
            End Property
            Public Property ANS1() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ANS1Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ANS1Column) = value
                End Set
            End Property
            Public Property ASK2() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ASK2Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ASK2Column) = value
                End Set
            End Property
            Public Property ANS2() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ANS2Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ANS2Column) = value
                End Set
            End Property
            Public Property ASK3() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ASK3Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ASK3Column) = value
                End Set
            End Property
            Public Property ANS3() As String
                Get
                    Return CType(Me(Me.tableVVUSERS.ANS3Column),String)
                End Get
                Set
                    Me(Me.tableVVUSERS.ANS3Column) = value
                End Set
            End Property
            Public Property STATE() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.STATEColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'STATE' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.STATEColumn) = value
                End Set
            End Property
            Public Property GRADE() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.GRADEColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'GRADE' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.GRADEColumn) = value
                End Set
            End Property
            Public Property REMAIN() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.REMAINColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'REMAIN' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.REMAINColumn) = value
                End Set
            End Property
            Public Property GOLDS() As Integer
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.GOLDSColumn),Integer)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'GOLDS' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.GOLDSColumn) = value
                End Set
            End Property
            Public Property LogIp() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.LogIpColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'LogIp' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.LogIpColumn) = value
                End Set
            End Property
            Public Property LogTime() As Date
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.LogTimeColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'LogTime' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.LogTimeColumn) = value
                End Set
            End Property
            Public Property LogVer() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.LogVerColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'LogVer' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.LogVerColumn) = value
                End Set
            End Property
            Public Property USERGROUP() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.USERGROUPColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'USERGROUP' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.USERGROUPColumn) = value
                End Set
            End Property
            Public Property WORKGROUP() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.WORKGROUPColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'WORKGROUP' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.WORKGROUPColumn) = value
                End Set
            End Property
            Public Property MEMO() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.MEMOColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'MEMO' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.MEMOColumn) = value
                End Set
            End Property
            Public Property QRY_PWD() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.QRY_PWDColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'QRY_PWD' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.QRY_PWDColumn) = value
                End Set
            End Property
            Public Property VV_TEACHER() As Decimal
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERS.VV_TEACHERColumn),Decimal)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_TEACHER' in table 'VVUSERS' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERS.VV_TEACHERColumn) = value
                End Set
            End Property
            Public Function IsCZ_IDNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.CZ_IDColumn)
            End Function
            Public Sub SetCZ_IDNull()
                Me(Me.tableVVUSERS.CZ_IDColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_MOBILENull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.VV_MOBILEColumn)
            End Function
            Public Sub SetVV_MOBILENull()
                Me(Me.tableVVUSERS.VV_MOBILEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_TELNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.VV_TELColumn)
            End Function
            Public Sub SetVV_TELNull()
                Me(Me.tableVVUSERS.VV_TELColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_MAILNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.VV_MAILColumn)
            End Function
            Public Sub SetVV_MAILNull()
                Me(Me.tableVVUSERS.VV_MAILColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsADDR1Null() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.ADDR1Column)
            End Function
            Public Sub SetADDR1Null()
                Me(Me.tableVVUSERS.ADDR1Column) = Global.System.Convert.DBNull
            End Sub
            Public Function IsADDR2Null() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.ADDR2Column)
            End Function
            Public Sub SetADDR2Null()
                Me(Me.tableVVUSERS.ADDR2Column) = Global.System.Convert.DBNull
            End Sub
            Public Function IsADDR3Null() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.ADDR3Column)
            End Function
            Public Sub SetADDR3Null()
                Me(Me.tableVVUSERS.ADDR3Column) = Global.System.Convert.DBNull
            End Sub
            Public Function IsADDR4Null() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.ADDR4Column)
            End Function
            Public Sub SetADDR4Null()
                Me(Me.tableVVUSERS.ADDR4Column) = Global.System.Convert.DBNull
            End Sub
            Public Function IsADDR5Null() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.ADDR5Column)
            End Function
            Public Sub SetADDR5Null()
                Me(Me.tableVVUSERS.ADDR5Column) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCONTNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.CONTColumn)
            End Function
            Public Sub SetCONTNull()
                Me(Me.tableVVUSERS.CONTColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsSTATENull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.STATEColumn)
            End Function
            Public Sub SetSTATENull()
                Me(Me.tableVVUSERS.STATEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsGRADENull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.GRADEColumn)
            End Function
            Public Sub SetGRADENull()
                Me(Me.tableVVUSERS.GRADEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsREMAINNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.REMAINColumn)
            End Function
            Public Sub SetREMAINNull()
                Me(Me.tableVVUSERS.REMAINColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsGOLDSNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.GOLDSColumn)
            End Function
            Public Sub SetGOLDSNull()
                Me(Me.tableVVUSERS.GOLDSColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsLogIpNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.LogIpColumn)
            End Function
            Public Sub SetLogIpNull()
                Me(Me.tableVVUSERS.LogIpColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsLogTimeNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.LogTimeColumn)
            End Function
            Public Sub SetLogTimeNull()
                Me(Me.tableVVUSERS.LogTimeColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsLogVerNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.LogVerColumn)
            End Function
            Public Sub SetLogVerNull()
                Me(Me.tableVVUSERS.LogVerColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsUSERGROUPNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.USERGROUPColumn)
            End Function
            Public Sub SetUSERGROUPNull()
                Me(Me.tableVVUSERS.USERGROUPColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsWORKGROUPNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.WORKGROUPColumn)
            End Function
            Public Sub SetWORKGROUPNull()
                Me(Me.tableVVUSERS.WORKGROUPColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsMEMONull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.MEMOColumn)
            End Function
            Public Sub SetMEMONull()
                Me(Me.tableVVUSERS.MEMOColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsQRY_PWDNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.QRY_PWDColumn)
            End Function
            Public Sub SetQRY_PWDNull()
                Me(Me.tableVVUSERS.QRY_PWDColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_TEACHERNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERS.VV_TEACHERColumn)
            End Function
            Public Sub SetVV_TEACHERNull()
                Me(Me.tableVVUSERS.VV_TEACHERColumn) = Global.System.Convert.DBNull
            End Sub
        End Class

        ''' <summary>Table VVCOINFO.</summary>
        <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
        Partial Public Class VVCOINFODataTable
            Inherits Global.System.Data.TypedTableBase(Of VVCOINFORow)
            Private columnVV_ID As Global.System.Data.DataColumn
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
            Public Sub New()
                MyBase.New
                Me.TableName = "VVCOINFO"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_ID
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
            <Global.System.ComponentModel.Browsable(false)> _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            Default Public ReadOnly Property Item(ByVal index As Integer) As VVCOINFORow
                Get
                    Return CType(Me.Rows(index),VVCOINFORow)
                End Get
            End Property
            Public Overloads Sub AddVVCOINFORow(ByVal row As VVCOINFORow)
                Me.Rows.Add(row)
            End Sub
            Public Function FindByVV_ID(ByVal VV_ID As Decimal) As VVCOINFORow
                Return CType(Me.Rows.Find(New Object() {VV_ID}),VVCOINFORow)
            End Function
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As VVCOINFODataTable = CType(MyBase.Clone,VVCOINFODataTable)
                cln.InitVars
                Return cln
            End Function
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New VVCOINFODataTable()
            End Function
            Friend Sub InitVars()
                Me.columnVV_ID = MyBase.Columns("VV_ID")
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
            End Sub
            Private Sub InitClass()
                Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_ID)
                Me.columnIS_STORE = New Global.System.Data.DataColumn("IS_STORE", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIS_STORE)
                Me.columnIS_SUPPLIER = New Global.System.Data.DataColumn("IS_SUPPLIER", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIS_SUPPLIER)
                Me.columnIS_PRODUCER = New Global.System.Data.DataColumn("IS_PRODUCER", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnIS_PRODUCER)
                Me.columnCO_NAME = New Global.System.Data.DataColumn("CO_NAME", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_NAME)
                Me.columnCO_ADDR = New Global.System.Data.DataColumn("CO_ADDR", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_ADDR)
                Me.columnCO_BUSI = New Global.System.Data.DataColumn("CO_BUSI", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_BUSI)
                Me.columnCO_DUTY = New Global.System.Data.DataColumn("CO_DUTY", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_DUTY)
                Me.columnCO_BANK = New Global.System.Data.DataColumn("CO_BANK", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_BANK)
                Me.columnCO_BANKACCOUNT = New Global.System.Data.DataColumn("CO_BANKACCOUNT", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_BANKACCOUNT)
                Me.columnCO_WEB = New Global.System.Data.DataColumn("CO_WEB", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCO_WEB)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnVV_ID}, true))
                Me.columnVV_ID.AllowDBNull = false
            End Sub
            Public Function NewVVCOINFORow() As VVCOINFORow
                Return CType(Me.NewRow,VVCOINFORow)
            End Function
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New VVCOINFORow(builder)
            End Function
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(VVCOINFORow)
            End Function
            Public Sub RemoveVVCOINFORow(ByVal row As VVCOINFORow)
                Me.Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>Row of table VVCOINFO.</summary>
        Partial Public Class VVCOINFORow
            Inherits Global.System.Data.DataRow
            Private tableVVCOINFO As VVCOINFODataTable
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableVVCOINFO = CType(Me.Table,VVCOINFODataTable)
            End Sub
            Public Property VV_ID() As Decimal
                Get
                    Return CType(Me(Me.tableVVCOINFO.VV_IDColumn),Decimal)
                End Get
                Set
                    Me(Me.tableVVCOINFO.VV_IDColumn) = value
                End Set
            End Property
            Public Property IS_STORE() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.IS_STOREColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'IS_STORE' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.IS_STOREColumn) = value
                End Set
            End Property
            Public Property IS_SUPPLIER() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.IS_SUPPLIERColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'IS_SUPPLIER' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.IS_SUPPLIERColumn) = value
                End Set
            End Property
            Public Property IS_PRODUCER() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.IS_PRODUCERColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'IS_PRODUCER' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.IS_PRODUCERColumn) = value
                End Set
            End Property
            Public Property CO_NAME() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_NAMEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_NAME' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_NAMEColumn) = value
                End Set
            End Property
            Public Property CO_ADDR() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_ADDRColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_ADDR' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_ADDRColumn) = value
                End Set
            End Property
            Public Property CO_BUSI() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_BUSIColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_BUSI' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_BUSIColumn) = value
                End Set
            End Property
            Public Property CO_DUTY() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_DUTYColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_DUTY' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_DUTYColumn) = value
                End Set
            End Property
            Public Property CO_BANK() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_BANKColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_BANK' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_BANKColumn) = value
                End Set
            End Property
            Public Property CO_BANKACCOUNT() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_BANKACCOUNTColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_BANKACCOUNT' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_BANKACCOUNTColumn) = value
                End Set
            End Property
            Public Property CO_WEB() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVCOINFO.CO_WEBColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CO_WEB' in table 'VVCOINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVCOINFO.CO_WEBColumn) = value
                End Set
            End Property
            Public Function IsIS_STORENull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.IS_STOREColumn)
            End Function
            Public Sub SetIS_STORENull()
                Me(Me.tableVVCOINFO.IS_STOREColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsIS_SUPPLIERNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.IS_SUPPLIERColumn)
            End Function
            Public Sub SetIS_SUPPLIERNull()
                Me(Me.tableVVCOINFO.IS_SUPPLIERColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsIS_PRODUCERNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.IS_PRODUCERColumn)
            End Function
            Public Sub SetIS_PRODUCERNull()
                Me(Me.tableVVCOINFO.IS_PRODUCERColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_NAMENull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_NAMEColumn)
            End Function
            Public Sub SetCO_NAMENull()
                Me(Me.tableVVCOINFO.CO_NAMEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_ADDRNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_ADDRColumn)
            End Function
            Public Sub SetCO_ADDRNull()
                Me(Me.tableVVCOINFO.CO_ADDRColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_BUSINull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_BUSIColumn)
            End Function
            Public Sub SetCO_BUSINull()
                Me(Me.tableVVCOINFO.CO_BUSIColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_DUTYNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_DUTYColumn)
            End Function
            Public Sub SetCO_DUTYNull()
                Me(Me.tableVVCOINFO.CO_DUTYColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_BANKNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_BANKColumn)
            End Function
            Public Sub SetCO_BANKNull()
                Me(Me.tableVVCOINFO.CO_BANKColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_BANKACCOUNTNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_BANKACCOUNTColumn)
            End Function
            Public Sub SetCO_BANKACCOUNTNull()
                Me(Me.tableVVCOINFO.CO_BANKACCOUNTColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsCO_WEBNull() As Boolean
                Return Me.IsNull(Me.tableVVCOINFO.CO_WEBColumn)
            End Function
            Public Sub SetCO_WEBNull()
                Me(Me.tableVVCOINFO.CO_WEBColumn) = Global.System.Convert.DBNull
            End Sub
        End Class

        ''' <summary>Table VVUSERINFO.</summary>
        <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
        Partial Public Class VVUSERINFODataTable
            Inherits Global.System.Data.TypedTableBase(Of VVUSERINFORow)
            Private columnVV_ID As Global.System.Data.DataColumn
            Private columnVV_CITY As Global.System.Data.DataColumn
            Private columnVV_PROVINCE As Global.System.Data.DataColumn
            Private columnVV_COUNTRY As Global.System.Data.DataColumn
            Private columnVV_BIRTH_DAY As Global.System.Data.DataColumn
            Private columnVV_BIRTH_MONTH As Global.System.Data.DataColumn
            Private columnVV_OLD As Global.System.Data.DataColumn
            Private columnVV_SEX As Global.System.Data.DataColumn
            Private columnVV_SIGN As Global.System.Data.DataColumn
            Private columnVV_WEB As Global.System.Data.DataColumn
            Private columnVV_PROTECT As Global.System.Data.DataColumn
            Public Sub New()
                MyBase.New
                Me.TableName = "VVUSERINFO"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars
            End Sub
            Public ReadOnly Property VV_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_ID
                End Get
            End Property
            Public ReadOnly Property VV_CITYColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_CITY
                End Get
            End Property
            Public ReadOnly Property VV_PROVINCEColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_PROVINCE
                End Get
            End Property
            Public ReadOnly Property VV_COUNTRYColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_COUNTRY
                End Get
            End Property
            Public ReadOnly Property VV_BIRTH_DAYColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_BIRTH_DAY
                End Get
            End Property
            Public ReadOnly Property VV_BIRTH_MONTHColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_BIRTH_MONTH
                End Get
            End Property
            Public ReadOnly Property VV_OLDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_OLD
                End Get
            End Property
            Public ReadOnly Property VV_SEXColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_SEX
                End Get
            End Property
            Public ReadOnly Property VV_SIGNColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_SIGN
                End Get
            End Property
            Public ReadOnly Property VV_WEBColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_WEB
                End Get
            End Property
            Public ReadOnly Property VV_PROTECTColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnVV_PROTECT
                End Get
            End Property
            <Global.System.ComponentModel.Browsable(false)> _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            Default Public ReadOnly Property Item(ByVal index As Integer) As VVUSERINFORow
                Get
                    Return CType(Me.Rows(index),VVUSERINFORow)
                End Get
            End Property
            Public Overloads Sub AddVVUSERINFORow(ByVal row As VVUSERINFORow)
                Me.Rows.Add(row)
            End Sub
            Public Function FindByVV_ID(ByVal VV_ID As Decimal) As VVUSERINFORow
                Return CType(Me.Rows.Find(New Object() {VV_ID}),VVUSERINFORow)
            End Function
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As VVUSERINFODataTable = CType(MyBase.Clone,VVUSERINFODataTable)
                cln.InitVars
                Return cln
            End Function
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New VVUSERINFODataTable()
            End Function
            Friend Sub InitVars()
                Me.columnVV_ID = MyBase.Columns("VV_ID")
                Me.columnVV_CITY = MyBase.Columns("VV_CITY")
                Me.columnVV_PROVINCE = MyBase.Columns("VV_PROVINCE")
                Me.columnVV_COUNTRY = MyBase.Columns("VV_COUNTRY")
                Me.columnVV_BIRTH_DAY = MyBase.Columns("VV_BIRTH_DAY")
                Me.columnVV_BIRTH_MONTH = MyBase.Columns("VV_BIRTH_MONTH")
                Me.columnVV_OLD = MyBase.Columns("VV_OLD")
                Me.columnVV_SEX = MyBase.Columns("VV_SEX")
                Me.columnVV_SIGN = MyBase.Columns("VV_SIGN")
                Me.columnVV_WEB = MyBase.Columns("VV_WEB")
                Me.columnVV_PROTECT = MyBase.Columns("VV_PROTECT")
            End Sub
            Private Sub InitClass()
                Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_ID)
                Me.columnVV_CITY = New Global.System.Data.DataColumn("VV_CITY", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_CITY)
                Me.columnVV_PROVINCE = New Global.System.Data.DataColumn("VV_PROVINCE", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_PROVINCE)
                Me.columnVV_COUNTRY = New Global.System.Data.DataColumn("VV_COUNTRY", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_COUNTRY)
                Me.columnVV_BIRTH_DAY = New Global.System.Data.DataColumn("VV_BIRTH_DAY", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_BIRTH_DAY)
                Me.columnVV_BIRTH_MONTH = New Global.System.Data.DataColumn("VV_BIRTH_MONTH", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_BIRTH_MONTH)
                Me.columnVV_OLD = New Global.System.Data.DataColumn("VV_OLD", GetType(Global.System.Int16), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_OLD)
                Me.columnVV_SEX = New Global.System.Data.DataColumn("VV_SEX", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_SEX)
                Me.columnVV_SIGN = New Global.System.Data.DataColumn("VV_SIGN", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_SIGN)
                Me.columnVV_WEB = New Global.System.Data.DataColumn("VV_WEB", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_WEB)
                Me.columnVV_PROTECT = New Global.System.Data.DataColumn("VV_PROTECT", GetType(Global.System.Byte), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVV_PROTECT)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnVV_ID}, true))
                Me.columnVV_ID.AllowDBNull = false
            End Sub
            Public Function NewVVUSERINFORow() As VVUSERINFORow
                Return CType(Me.NewRow,VVUSERINFORow)
            End Function
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New VVUSERINFORow(builder)
            End Function
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(VVUSERINFORow)
            End Function
            Public Sub RemoveVVUSERINFORow(ByVal row As VVUSERINFORow)
                Me.Rows.Remove(row)
            End Sub
        End Class

        ''' <summary>Row of table VVUSERINFO.</summary>
        Partial Public Class VVUSERINFORow
            Inherits Global.System.Data.DataRow
            Private tableVVUSERINFO As VVUSERINFODataTable
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableVVUSERINFO = CType(Me.Table,VVUSERINFODataTable)
            End Sub
            Public Property VV_ID() As Decimal
                Get
                    Return CType(Me(Me.tableVVUSERINFO.VV_IDColumn),Decimal)
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_IDColumn) = value
                End Set
            End Property
            Public Property VV_CITY() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_CITYColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_CITY' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_CITYColumn) = value
                End Set
            End Property
            Public Property VV_PROVINCE() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_PROVINCEColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_PROVINCE' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_PROVINCEColumn) = value
                End Set
            End Property
            Public Property VV_COUNTRY() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_COUNTRYColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_COUNTRY' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_COUNTRYColumn) = value
                End Set
            End Property
            Public Property VV_BIRTH_DAY() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_BIRTH_DAYColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_BIRTH_DAY' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_BIRTH_DAYColumn) = value
                End Set
            End Property
            Public Property VV_BIRTH_MONTH() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_BIRTH_MONTHColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_BIRTH_MONTH' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_BIRTH_MONTHColumn) = value
                End Set
            End Property
            Public Property VV_OLD() As Short
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_OLDColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_OLD' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_OLDColumn) = value
                End Set
            End Property
            Public Property VV_SEX() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_SEXColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_SEX' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_SEXColumn) = value
                End Set
            End Property
            Public Property VV_SIGN() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_SIGNColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_SIGN' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_SIGNColumn) = value
                End Set
            End Property
            Public Property VV_WEB() As String
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_WEBColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_WEB' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_WEBColumn) = value
                End Set
            End Property
            Public Property VV_PROTECT() As Byte
                Get
                    Try 
                        Return CType(Me(Me.tableVVUSERINFO.VV_PROTECTColumn),Byte)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'VV_PROTECT' in table 'VVUSERINFO' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableVVUSERINFO.VV_PROTECTColumn) = value
                End Set
            End Property
            Public Function IsVV_CITYNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_CITYColumn)
            End Function
            Public Sub SetVV_CITYNull()
                Me(Me.tableVVUSERINFO.VV_CITYColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_PROVINCENull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_PROVINCEColumn)
            End Function
            Public Sub SetVV_PROVINCENull()
                Me(Me.tableVVUSERINFO.VV_PROVINCEColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_COUNTRYNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_COUNTRYColumn)
            End Function
            Public Sub SetVV_COUNTRYNull()
                Me(Me.tableVVUSERINFO.VV_COUNTRYColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_BIRTH_DAYNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_BIRTH_DAYColumn)
            End Function
            Public Sub SetVV_BIRTH_DAYNull()
                Me(Me.tableVVUSERINFO.VV_BIRTH_DAYColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_BIRTH_MONTHNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_BIRTH_MONTHColumn)
            End Function
            Public Sub SetVV_BIRTH_MONTHNull()
                Me(Me.tableVVUSERINFO.VV_BIRTH_MONTHColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_OLDNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_OLDColumn)
            End Function
            Public Sub SetVV_OLDNull()
                Me(Me.tableVVUSERINFO.VV_OLDColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_SEXNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_SEXColumn)
            End Function
            Public Sub SetVV_SEXNull()
                Me(Me.tableVVUSERINFO.VV_SEXColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_SIGNNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_SIGNColumn)
            End Function
            Public Sub SetVV_SIGNNull()
                Me(Me.tableVVUSERINFO.VV_SIGNColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_WEBNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_WEBColumn)
            End Function
            Public Sub SetVV_WEBNull()
                Me(Me.tableVVUSERINFO.VV_WEBColumn) = Global.System.Convert.DBNull
            End Sub
            Public Function IsVV_PROTECTNull() As Boolean
                Return Me.IsNull(Me.tableVVUSERINFO.VV_PROTECTColumn)
            End Function
            Public Sub SetVV_PROTECTNull()
                Me(Me.tableVVUSERINFO.VV_PROTECTColumn) = Global.System.Convert.DBNull
            End Sub
        End Class

End Class
