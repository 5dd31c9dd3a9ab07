Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsUser (USERS/USERGROUP: legacy user store), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsUser
    Inherits Global.System.Data.DataSet

    Private tableUSERS As USERSDataTable

    Private tableUSERGROUP As USERGROUPDataTable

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
    Public ReadOnly Property USERS() As USERSDataTable
        Get
            Return Me.tableUSERS
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property USERGROUP() As USERGROUPDataTable
        Get
            Return Me.tableUSERGROUP
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsUser = CType(MyBase.Clone,dsUser)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableUSERS = CType(MyBase.Tables("USERS"),USERSDataTable)
        If (Not (Me.tableUSERS) Is Nothing) Then
            Me.tableUSERS.InitVars
        End If
        Me.tableUSERGROUP = CType(MyBase.Tables("USERGROUP"),USERGROUPDataTable)
        If (Not (Me.tableUSERGROUP) Is Nothing) Then
            Me.tableUSERGROUP.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsUser"
        Me.EnforceConstraints = true
        Me.tableUSERS = New USERSDataTable()
        MyBase.Tables.Add(Me.tableUSERS)
        Me.tableUSERGROUP = New USERGROUPDataTable()
        MyBase.Tables.Add(Me.tableUSERGROUP)
    End Sub

    '''<summary>Table USERS.</summary>
    Partial Public Class USERSDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnUSER_ID As Global.System.Data.DataColumn
        Private columnUSER_NAME As Global.System.Data.DataColumn
        Private columnUSER_DESC As Global.System.Data.DataColumn
        Private columnGROUP_NAME As Global.System.Data.DataColumn
        Private columnUSER_PWD As Global.System.Data.DataColumn
        Private columnIS_ENABLE As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USERS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property USER_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSER_ID
            End Get
        End Property

        Public ReadOnly Property USER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSER_NAME
            End Get
        End Property

        Public ReadOnly Property USER_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSER_DESC
            End Get
        End Property

        Public ReadOnly Property GROUP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGROUP_NAME
            End Get
        End Property

        Public ReadOnly Property USER_PWDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSER_PWD
            End Get
        End Property

        Public ReadOnly Property IS_ENABLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_ENABLE
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As USERSRow
            Get
                Return CType(Me.Rows(index),USERSRow)
            End Get
        End Property

        Public Overloads Sub AddUSERSRow(ByVal row As USERSRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewUSERSRow() As USERSRow
            Return CType(Me.NewRow,USERSRow)
        End Function

        Public Sub RemoveUSERSRow(ByVal row As USERSRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USERSDataTable = CType(MyBase.Clone,USERSDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USERSDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnUSER_ID = MyBase.Columns("USER_ID")
            Me.columnUSER_NAME = MyBase.Columns("USER_NAME")
            Me.columnUSER_DESC = MyBase.Columns("USER_DESC")
            Me.columnGROUP_NAME = MyBase.Columns("GROUP_NAME")
            Me.columnUSER_PWD = MyBase.Columns("USER_PWD")
            Me.columnIS_ENABLE = MyBase.Columns("IS_ENABLE")
        End Sub

        Private Sub InitClass()
            Me.columnUSER_ID = New Global.System.Data.DataColumn("USER_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSER_ID)
            Me.columnUSER_NAME = New Global.System.Data.DataColumn("USER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSER_NAME)
            Me.columnUSER_DESC = New Global.System.Data.DataColumn("USER_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSER_DESC)
            Me.columnGROUP_NAME = New Global.System.Data.DataColumn("GROUP_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGROUP_NAME)
            Me.columnUSER_PWD = New Global.System.Data.DataColumn("USER_PWD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSER_PWD)
            Me.columnIS_ENABLE = New Global.System.Data.DataColumn("IS_ENABLE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIS_ENABLE)
            Me.columnUSER_ID.MaxLength = 20
            Me.columnUSER_NAME.MaxLength = 50
            Me.columnUSER_DESC.MaxLength = 100
            Me.columnGROUP_NAME.MaxLength = 50
            Me.columnUSER_PWD.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USERSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USERSRow)
        End Function
    End Class

    '''<summary>Row of table USERS.</summary>
    Partial Public Class USERSRow
        Inherits Global.System.Data.DataRow

        Private tableUSERS As USERSDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSERS = CType(Me.Table,USERSDataTable)
        End Sub

        Public Property USER_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.USER_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 USER_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.USER_IDColumn) = value
            End Set
        End Property

        Public Property USER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.USER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 USER_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.USER_NAMEColumn) = value
            End Set
        End Property

        Public Property USER_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.USER_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 USER_DESC 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.USER_DESCColumn) = value
            End Set
        End Property

        Public Property GROUP_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.GROUP_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 GROUP_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.GROUP_NAMEColumn) = value
            End Set
        End Property

        Public Property USER_PWD() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.USER_PWDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 USER_PWD 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.USER_PWDColumn) = value
            End Set
        End Property

        Public Property IS_ENABLE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUSERS.IS_ENABLEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERS 中列 IS_ENABLE 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERS.IS_ENABLEColumn) = value
            End Set
        End Property

        Public Function IsUSER_IDNull() As Boolean
            Return Me.IsNull(Me.tableUSERS.USER_IDColumn)
        End Function

        Public Sub SetUSER_IDNull()
            Me(Me.tableUSERS.USER_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSER_NAMENull() As Boolean
            Return Me.IsNull(Me.tableUSERS.USER_NAMEColumn)
        End Function

        Public Sub SetUSER_NAMENull()
            Me(Me.tableUSERS.USER_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSER_DESCNull() As Boolean
            Return Me.IsNull(Me.tableUSERS.USER_DESCColumn)
        End Function

        Public Sub SetUSER_DESCNull()
            Me(Me.tableUSERS.USER_DESCColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGROUP_NAMENull() As Boolean
            Return Me.IsNull(Me.tableUSERS.GROUP_NAMEColumn)
        End Function

        Public Sub SetGROUP_NAMENull()
            Me(Me.tableUSERS.GROUP_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUSER_PWDNull() As Boolean
            Return Me.IsNull(Me.tableUSERS.USER_PWDColumn)
        End Function

        Public Sub SetUSER_PWDNull()
            Me(Me.tableUSERS.USER_PWDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsIS_ENABLENull() As Boolean
            Return Me.IsNull(Me.tableUSERS.IS_ENABLEColumn)
        End Function

        Public Sub SetIS_ENABLENull()
            Me(Me.tableUSERS.IS_ENABLEColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    '''<summary>Table USERGROUP.</summary>
    Partial Public Class USERGROUPDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnGROUP_NAME As Global.System.Data.DataColumn
        Private columnGROUP_DESC As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USERGROUP"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        Public ReadOnly Property GROUP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGROUP_NAME
            End Get
        End Property

        Public ReadOnly Property GROUP_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGROUP_DESC
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As USERGROUPRow
            Get
                Return CType(Me.Rows(index),USERGROUPRow)
            End Get
        End Property

        Public Overloads Sub AddUSERGROUPRow(ByVal row As USERGROUPRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewUSERGROUPRow() As USERGROUPRow
            Return CType(Me.NewRow,USERGROUPRow)
        End Function

        Public Sub RemoveUSERGROUPRow(ByVal row As USERGROUPRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USERGROUPDataTable = CType(MyBase.Clone,USERGROUPDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USERGROUPDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnGROUP_NAME = MyBase.Columns("GROUP_NAME")
            Me.columnGROUP_DESC = MyBase.Columns("GROUP_DESC")
        End Sub

        Private Sub InitClass()
            Me.columnGROUP_NAME = New Global.System.Data.DataColumn("GROUP_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGROUP_NAME)
            Me.columnGROUP_DESC = New Global.System.Data.DataColumn("GROUP_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGROUP_DESC)
            Me.columnGROUP_NAME.MaxLength = 50
            Me.columnGROUP_DESC.MaxLength = 100
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USERGROUPRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USERGROUPRow)
        End Function
    End Class

    '''<summary>Row of table USERGROUP.</summary>
    Partial Public Class USERGROUPRow
        Inherits Global.System.Data.DataRow

        Private tableUSERGROUP As USERGROUPDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSERGROUP = CType(Me.Table,USERGROUPDataTable)
        End Sub

        Public Property GROUP_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERGROUP.GROUP_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERGROUP 中列 GROUP_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERGROUP.GROUP_NAMEColumn) = value
            End Set
        End Property

        Public Property GROUP_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSERGROUP.GROUP_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 USERGROUP 中列 GROUP_DESC 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableUSERGROUP.GROUP_DESCColumn) = value
            End Set
        End Property

        Public Function IsGROUP_NAMENull() As Boolean
            Return Me.IsNull(Me.tableUSERGROUP.GROUP_NAMEColumn)
        End Function

        Public Sub SetGROUP_NAMENull()
            Me(Me.tableUSERGROUP.GROUP_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGROUP_DESCNull() As Boolean
            Return Me.IsNull(Me.tableUSERGROUP.GROUP_DESCColumn)
        End Function

        Public Sub SetGROUP_DESCNull()
            Me(Me.tableUSERGROUP.GROUP_DESCColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
