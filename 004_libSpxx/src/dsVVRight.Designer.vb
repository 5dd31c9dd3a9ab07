Option Strict Off
Option Explicit On

'''<summary>
'''Typed DataSet dsVVRight (VVRIGHT: operator rights), written by hand in the form of a generated
'''.Designer.vb with the tables, columns and members the callers use.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class dsVVRight
    Inherits Global.System.Data.DataSet

    Private tableVVRIGHT As VVRIGHTDataTable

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
    Public ReadOnly Property VVRIGHT() As VVRIGHTDataTable
        Get
            Return Me.tableVVRIGHT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsVVRight = CType(MyBase.Clone,dsVVRight)
        cln.InitVars
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Sub InitVars()
        Me.tableVVRIGHT = CType(MyBase.Tables("VVRIGHT"),VVRIGHTDataTable)
        If (Not (Me.tableVVRIGHT) Is Nothing) Then
            Me.tableVVRIGHT.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsVVRight"
        Me.EnforceConstraints = true
        Me.tableVVRIGHT = New VVRIGHTDataTable()
        MyBase.Tables.Add(Me.tableVVRIGHT)
    End Sub

    '''<summary>Table VVRIGHT.</summary>
    Partial Public Class VVRIGHTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnVV_ID As Global.System.Data.DataColumn
        Private columnVV_NAME As Global.System.Data.DataColumn
        Private columnRIGHT0 As Global.System.Data.DataColumn
        Private columnRIGHT1 As Global.System.Data.DataColumn
        Private columnRIGHT2 As Global.System.Data.DataColumn
        Private columnRIGHT3 As Global.System.Data.DataColumn
        Private columnRIGHT4 As Global.System.Data.DataColumn
        Private columnRIGHT5 As Global.System.Data.DataColumn
        Private columnRIGHT6 As Global.System.Data.DataColumn
        Private columnRIGHT7 As Global.System.Data.DataColumn
        Private columnRIGHT8 As Global.System.Data.DataColumn
        Private columnRIGHT9 As Global.System.Data.DataColumn
        Private columnCO_ID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VVRIGHT"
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

        Public ReadOnly Property VV_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVV_NAME
            End Get
        End Property

        Public ReadOnly Property RIGHT0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT0
            End Get
        End Property

        Public ReadOnly Property RIGHT1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT1
            End Get
        End Property

        Public ReadOnly Property RIGHT2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT2
            End Get
        End Property

        Public ReadOnly Property RIGHT3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT3
            End Get
        End Property

        Public ReadOnly Property RIGHT4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT4
            End Get
        End Property

        Public ReadOnly Property RIGHT5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT5
            End Get
        End Property

        Public ReadOnly Property RIGHT6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT6
            End Get
        End Property

        Public ReadOnly Property RIGHT7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT7
            End Get
        End Property

        Public ReadOnly Property RIGHT8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT8
            End Get
        End Property

        Public ReadOnly Property RIGHT9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIGHT9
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

        Public Default ReadOnly Property Item(ByVal index As Integer) As VVRIGHTRow
            Get
                Return CType(Me.Rows(index),VVRIGHTRow)
            End Get
        End Property

        Public Overloads Sub AddVVRIGHTRow(ByVal row As VVRIGHTRow)
            Me.Rows.Add(row)
        End Sub

        Public Function NewVVRIGHTRow() As VVRIGHTRow
            Return CType(Me.NewRow,VVRIGHTRow)
        End Function

        Public Sub RemoveVVRIGHTRow(ByVal row As VVRIGHTRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VVRIGHTDataTable = CType(MyBase.Clone,VVRIGHTDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VVRIGHTDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnVV_ID = MyBase.Columns("VV_ID")
            Me.columnVV_NAME = MyBase.Columns("VV_NAME")
            Me.columnRIGHT0 = MyBase.Columns("RIGHT0")
            Me.columnRIGHT1 = MyBase.Columns("RIGHT1")
            Me.columnRIGHT2 = MyBase.Columns("RIGHT2")
            Me.columnRIGHT3 = MyBase.Columns("RIGHT3")
            Me.columnRIGHT4 = MyBase.Columns("RIGHT4")
            Me.columnRIGHT5 = MyBase.Columns("RIGHT5")
            Me.columnRIGHT6 = MyBase.Columns("RIGHT6")
            Me.columnRIGHT7 = MyBase.Columns("RIGHT7")
            Me.columnRIGHT8 = MyBase.Columns("RIGHT8")
            Me.columnRIGHT9 = MyBase.Columns("RIGHT9")
            Me.columnCO_ID = MyBase.Columns("CO_ID")
        End Sub

        Private Sub InitClass()
            Me.columnVV_ID = New Global.System.Data.DataColumn("VV_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_ID)
            Me.columnVV_NAME = New Global.System.Data.DataColumn("VV_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVV_NAME)
            Me.columnRIGHT0 = New Global.System.Data.DataColumn("RIGHT0", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT0)
            Me.columnRIGHT1 = New Global.System.Data.DataColumn("RIGHT1", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT1)
            Me.columnRIGHT2 = New Global.System.Data.DataColumn("RIGHT2", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT2)
            Me.columnRIGHT3 = New Global.System.Data.DataColumn("RIGHT3", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT3)
            Me.columnRIGHT4 = New Global.System.Data.DataColumn("RIGHT4", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT4)
            Me.columnRIGHT5 = New Global.System.Data.DataColumn("RIGHT5", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT5)
            Me.columnRIGHT6 = New Global.System.Data.DataColumn("RIGHT6", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT6)
            Me.columnRIGHT7 = New Global.System.Data.DataColumn("RIGHT7", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT7)
            Me.columnRIGHT8 = New Global.System.Data.DataColumn("RIGHT8", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT8)
            Me.columnRIGHT9 = New Global.System.Data.DataColumn("RIGHT9", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIGHT9)
            Me.columnCO_ID = New Global.System.Data.DataColumn("CO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCO_ID)
            Me.columnVV_NAME.MaxLength = 30
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VVRIGHTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VVRIGHTRow)
        End Function
    End Class

    '''<summary>Row of table VVRIGHT.</summary>
    Partial Public Class VVRIGHTRow
        Inherits Global.System.Data.DataRow

        Private tableVVRIGHT As VVRIGHTDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVVRIGHT = CType(Me.Table,VVRIGHTDataTable)
        End Sub

        Public Property VV_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.VV_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 VV_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.VV_IDColumn) = value
            End Set
        End Property

        Public Property VV_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.VV_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 VV_NAME 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.VV_NAMEColumn) = value
            End Set
        End Property

        Public Property RIGHT0() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT0Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT0 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT0Column) = value
            End Set
        End Property

        Public Property RIGHT1() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT1Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT1 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT1Column) = value
            End Set
        End Property

        Public Property RIGHT2() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT2Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT2 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT2Column) = value
            End Set
        End Property

        Public Property RIGHT3() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT3Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT3 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT3Column) = value
            End Set
        End Property

        Public Property RIGHT4() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT4Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT4 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT4Column) = value
            End Set
        End Property

        Public Property RIGHT5() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT5Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT5 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT5Column) = value
            End Set
        End Property

        Public Property RIGHT6() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT6Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT6 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT6Column) = value
            End Set
        End Property

        Public Property RIGHT7() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT7Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT7 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT7Column) = value
            End Set
        End Property

        Public Property RIGHT8() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT8Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT8 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT8Column) = value
            End Set
        End Property

        Public Property RIGHT9() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.RIGHT9Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 RIGHT9 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.RIGHT9Column) = value
            End Set
        End Property

        Public Property CO_ID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVVRIGHT.CO_IDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("表 VVRIGHT 中列 CO_ID 的值为 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableVVRIGHT.CO_IDColumn) = value
            End Set
        End Property

        Public Function IsVV_IDNull() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.VV_IDColumn)
        End Function

        Public Sub SetVV_IDNull()
            Me(Me.tableVVRIGHT.VV_IDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVV_NAMENull() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.VV_NAMEColumn)
        End Function

        Public Sub SetVV_NAMENull()
            Me(Me.tableVVRIGHT.VV_NAMEColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT0Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT0Column)
        End Function

        Public Sub SetRIGHT0Null()
            Me(Me.tableVVRIGHT.RIGHT0Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT1Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT1Column)
        End Function

        Public Sub SetRIGHT1Null()
            Me(Me.tableVVRIGHT.RIGHT1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT2Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT2Column)
        End Function

        Public Sub SetRIGHT2Null()
            Me(Me.tableVVRIGHT.RIGHT2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT3Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT3Column)
        End Function

        Public Sub SetRIGHT3Null()
            Me(Me.tableVVRIGHT.RIGHT3Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT4Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT4Column)
        End Function

        Public Sub SetRIGHT4Null()
            Me(Me.tableVVRIGHT.RIGHT4Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT5Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT5Column)
        End Function

        Public Sub SetRIGHT5Null()
            Me(Me.tableVVRIGHT.RIGHT5Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT6Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT6Column)
        End Function

        Public Sub SetRIGHT6Null()
            Me(Me.tableVVRIGHT.RIGHT6Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT7Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT7Column)
        End Function

        Public Sub SetRIGHT7Null()
            Me(Me.tableVVRIGHT.RIGHT7Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT8Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT8Column)
        End Function

        Public Sub SetRIGHT8Null()
            Me(Me.tableVVRIGHT.RIGHT8Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRIGHT9Null() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.RIGHT9Column)
        End Function

        Public Sub SetRIGHT9Null()
            Me(Me.tableVVRIGHT.RIGHT9Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCO_IDNull() As Boolean
            Return Me.IsNull(Me.tableVVRIGHT.CO_IDColumn)
        End Function

        Public Sub SetCO_IDNull()
            Me(Me.tableVVRIGHT.CO_IDColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

End Class
