' Part of the SQL Server stand-in (stubs/SqlServer): a SQL Server column type (as declared in CREATE TABLE
' or inferred for an expression) and the conversion of SQLite values into the .NET value of that type.
Imports System.Globalization
Imports System.Text.RegularExpressions


    Public Class SqlColType
        Public Name As String = "nvarchar"
        Public Length As Integer = 4000
        Public Precision As Integer
        Public Scale As Integer

        Private Shared ReadOnly Known As String() = {"bit", "tinyint", "smallint", "int", "bigint", "real", "float", "money", "smallmoney",
            "decimal", "numeric", "datetime", "smalldatetime", "date", "varchar", "nvarchar", "char", "nchar", "text", "ntext",
            "uniqueidentifier", "varbinary", "binary", "image", "timestamp", "sysname", "datetime2", "time"}

        Public Shared Function Make(name As String, Optional len As Integer = 0, Optional prec As Integer = 0, Optional scale As Integer = 0) As SqlColType
            Dim t As New SqlColType With {.Name = name.ToLowerInvariant(), .Length = len, .Precision = prec, .Scale = scale}
            t.ApplyDefaults()
            Return t
        End Function

        Public Shared Function IsKnown(name As String) As Boolean
            Return Known.Contains(name.ToLowerInvariant())
        End Function

        ''' <summary>Parses "decimal(10, 0)", "[varchar] (20)", "sql_money" (the SQLite declared form) ...; Nothing if unknown.</summary>
        Public Shared Function Parse(text As String) As SqlColType
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim s = text.Trim().Replace("[", "").Replace("]", "")
            If s.StartsWith("sql_", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(4)
            Dim m = Regex.Match(s, "^\s*([A-Za-z_0-9]+)\s*(\(\s*(max|-?\d+)\s*(,\s*(\d+)\s*)?\))?", RegexOptions.IgnoreCase)
            If Not m.Success Then Return Nothing
            Dim n = m.Groups(1).Value.ToLowerInvariant()
            If n = "integer" Then n = "int"
            If n = "sysname" Then n = "nvarchar" : s = "nvarchar(128)"
            If Not IsKnown(n) Then Return Nothing
            Dim t As New SqlColType With {.Name = n, .Length = 0}
            If m.Groups(2).Success Then
                Dim a = m.Groups(3).Value
                Dim v = If(a.Equals("max", StringComparison.OrdinalIgnoreCase), -1, CInt(a))
                If t.IsText OrElse t.IsBinary Then t.Length = v Else t.Precision = v
                If m.Groups(5).Success Then t.Scale = CInt(m.Groups(5).Value)
            End If
            t.ApplyDefaults()
            Return t
        End Function

        Private Sub ApplyDefaults()
            Select Case Name
                Case "decimal", "numeric"
                    If Precision <= 0 Then Precision = 18
                ' float keeps precision 53 even when it is declared as float(24) or smaller. SQL
                ' Server treats those declarations as real.
                Case "float" : Precision = 53
                Case "real" : Precision = 24
                Case "money" : Precision = 19 : Scale = 4
                Case "smallmoney" : Precision = 10 : Scale = 4
                Case "varchar", "nvarchar", "char", "nchar", "varbinary", "binary"
                    If Length = 0 Then Length = 1
                Case "text", "ntext", "image" : Length = -1
                Case "uniqueidentifier" : Length = 36
                ' timestamp becomes plain binary(8), datetime2 becomes datetime, and time becomes
                ' nvarchar(16). XType and Rank then report these types instead of SQL Server's own
                ' timestamp, datetime2 and time.
                Case "timestamp" : Name = "binary" : Length = 8
                Case "datetime2" : Name = "datetime"
                Case "time" : Name = "nvarchar" : Length = 16
            End Select
        End Sub

        Public Function Clone() As SqlColType
            Return CType(MemberwiseClone(), SqlColType)
        End Function

        Public ReadOnly Property IsText As Boolean
            Get
                Return Name = "varchar" OrElse Name = "nvarchar" OrElse Name = "char" OrElse Name = "nchar" OrElse Name = "text" OrElse Name = "ntext" OrElse Name = "uniqueidentifier"
            End Get
        End Property
        Public ReadOnly Property IsBinary As Boolean
            Get
                Return Name = "varbinary" OrElse Name = "binary" OrElse Name = "image"
            End Get
        End Property
        Public ReadOnly Property IsDate As Boolean
            Get
                Return Name = "datetime" OrElse Name = "smalldatetime" OrElse Name = "date"
            End Get
        End Property
        Public ReadOnly Property IsInteger As Boolean
            Get
                Return Name = "tinyint" OrElse Name = "smallint" OrElse Name = "int" OrElse Name = "bigint"
            End Get
        End Property
        Public ReadOnly Property IsExact As Boolean
            Get
                Return Name = "decimal" OrElse Name = "numeric" OrElse Name = "money" OrElse Name = "smallmoney"
            End Get
        End Property

        ''' <summary>SQL Server's data type precedence (higher wins in an expression).</summary>
        Public ReadOnly Property Rank As Integer
            Get
                Select Case Name
                    Case "datetime", "smalldatetime", "date" : Return 20
                    Case "float" : Return 19
                    Case "real" : Return 18
                    Case "decimal", "numeric" : Return 17
                    Case "money" : Return 16
                    Case "smallmoney" : Return 15
                    Case "bigint" : Return 14
                    Case "int" : Return 13
                    Case "smallint" : Return 12
                    Case "tinyint" : Return 11
                    Case "bit" : Return 10
                    ' All text, binary and uniqueidentifier types share rank 1 here, and date and
                    ' smalldatetime tie with datetime. SQL Server ranks each of them separately:
                    ' datetime above smalldatetime above date, and uniqueidentifier above nvarchar
                    ' above varchar.
                    Case Else : Return 1
                End Select
            End Get
        End Property

        ''' <summary>The type text written in the SQLite DDL: SQLite picks the right affinity from it and hands it back as the column's declared type.</summary>
        Public Function ToDecl() As String
            If Length < 0 AndAlso (IsText OrElse IsBinary) AndAlso Name <> "text" AndAlso Name <> "ntext" AndAlso Name <> "image" Then Return "sql_" & Name & "(-1)"
            Return "sql_" & ToSqlServer()
        End Function

        Public Function ToSqlServer() As String
            Select Case Name
                Case "decimal", "numeric" : Return Name & "(" & Precision & "," & Scale & ")"
                Case "varchar", "nvarchar", "char", "nchar", "varbinary", "binary"
                    Return Name & "(" & If(Length < 0, "max", Length.ToString()) & ")"
                Case Else : Return Name
            End Select
        End Function

        ''' <summary>systypes.xtype of the type.</summary>
        Public Function XType() As Integer
            Select Case Name
                Case "bit" : Return 104
                Case "tinyint" : Return 48
                Case "smallint" : Return 52
                Case "int" : Return 56
                Case "bigint" : Return 127
                Case "real" : Return 59
                Case "float" : Return 62
                Case "money" : Return 60
                Case "smallmoney" : Return 122
                Case "decimal" : Return 106
                Case "numeric" : Return 108
                Case "datetime" : Return 61
                Case "smalldatetime" : Return 58
                Case "date" : Return 40
                Case "varchar" : Return 167
                Case "nvarchar" : Return 231
                Case "char" : Return 175
                Case "nchar" : Return 239
                Case "text" : Return 35
                Case "ntext" : Return 99
                Case "image" : Return 34
                Case "uniqueidentifier" : Return 36
                Case "varbinary" : Return 165
                Case "binary" : Return 173
                Case Else : Return 231
            End Select
        End Function

        ''' <summary>syscolumns.length (bytes).</summary>
        Public Function ByteLength() As Integer
            Select Case Name
                Case "bit", "tinyint" : Return 1
                Case "smallint" : Return 2
                Case "int", "real", "smallmoney", "smalldatetime" : Return 4
                Case "bigint", "float", "money", "datetime" : Return 8
                Case "date" : Return 3
                Case "decimal", "numeric" : Return If(Precision <= 9, 5, If(Precision <= 19, 9, If(Precision <= 28, 13, 17)))
                Case "nvarchar", "nchar" : Return If(Length < 0, -1, Length * 2)
                Case "ntext", "text", "image" : Return 16
                Case "uniqueidentifier" : Return 16
                Case Else : Return Length
            End Select
        End Function

        ''' <summary>The .NET value SqlClient must see for an SQLite value stored in a column of this type (DBNull when empty or not convertible).</summary>
        Public Function ToClr(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Try
                Select Case Name
                    Case "bit"
                        If TypeOf v Is String Then
                            Dim s = CStr(v).Trim()
                            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                        End If
                        Return CDbl(SqlFuncs.ToNumber(v)) <> 0
                    Case "tinyint" : Return CByte(Math.Truncate(CDbl(SqlFuncs.ToNumber(v))))
                    Case "smallint" : Return CShort(Math.Truncate(CDbl(SqlFuncs.ToNumber(v))))
                    Case "int" : Return CInt(Math.Truncate(CDbl(SqlFuncs.ToNumber(v))))
                    Case "bigint"
                        Dim n = SqlFuncs.ToNumber(v)
                        Return If(TypeOf n Is Long, CLng(n), CLng(Math.Truncate(CDbl(n))))
                    Case "real" : Return CSng(CDbl(SqlFuncs.ToNumber(v)))
                    Case "float" : Return CDbl(SqlFuncs.ToNumber(v))
                    Case "decimal", "numeric", "money", "smallmoney"
                        Dim n = SqlFuncs.ToNumber(v)
                        Dim d As Decimal
                        If TypeOf n Is Long Then
                            d = CLng(n)
                        ElseIf TypeOf v Is String Then
                            d = Decimal.Parse(CStr(v).Trim(), NumberStyles.Float, SqlFuncs.Inv)
                        Else
                            d = CDec(CDbl(n))
                        End If
                        Return Math.Round(d, Math.Min(Scale, 28), MidpointRounding.AwayFromZero)
                    Case "datetime", "smalldatetime", "date"
                        Dim d As DateTime
                        If TypeOf v Is String AndAlso SqlFuncs.TryParseDate(CStr(v), d) Then
                            If Name = "date" Then Return d.Date
                            Return SqlFuncs.RoundForType(d, Name = "smalldatetime")
                        End If
                        If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return New DateTime(1900, 1, 1)
                        Return DBNull.Value
                    Case "varbinary", "binary", "image"
                        If TypeOf v Is Byte() Then Return v
                        ' A value that is not already bytes becomes the UTF-8 bytes of its text.
                        ' SQL Server converts nvarchar to varbinary as UTF-16 code units.
                        Return Text.Encoding.UTF8.GetBytes(SqlFuncs.ToText(v))
                    Case Else
                        Return SqlFuncs.ToText(v)
                End Select
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                ' A value that fails to convert comes back as NULL, where SQL Server would raise a
                ' conversion error.
                Return DBNull.Value
            End Try
        End Function
    End Class
