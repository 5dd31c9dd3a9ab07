' Part of the SQL Server stand-in (stubs/SqlServer): reads typed RPC parameter values and writes
' column type infos and row values in the TDS encodings Mono's SqlClient reads.
Imports System.IO
Imports System.Text


    Public Module TdsValues
        Private ReadOnly Epoch As New DateTime(1900, 1, 1)
        Private ReadOnly Encodings As New Dictionary(Of Integer, Encoding)

        Private Function EncodingOf(coll As Byte()) As Encoding
            Dim lcid = coll(0) Or (CInt(coll(1)) << 8) Or ((CInt(coll(2)) And &HF) << 16)
            SyncLock Encodings
                Dim e As Encoding = Nothing
                If Encodings.TryGetValue(lcid, e) Then Return e
                Try
                    e = Encoding.GetEncoding(New Globalization.CultureInfo(lcid).TextInfo.ANSICodePage)
                Catch ex As Exception
                    e = Encoding.GetEncoding(1252)
                End Try
                Encodings(lcid) = e
                Return e
            End SyncLock
        End Function

        Private Function ReadPlp(r As BinaryReader) As Byte()
            Dim total = r.ReadUInt64()
            If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
            Dim ms As New MemoryStream()
            While True
                Dim n = r.ReadUInt32()
                If n = 0 Then Exit While
                ms.Write(r.ReadBytes(CInt(n)), 0, CInt(n))
            End While
            Return ms.ToArray()
        End Function

        ''' <summary>TYPE_INFO and value of one RPC parameter, as a .NET value (DBNull for NULL).</summary>
        Public Function ReadParam(r As BinaryReader) As Object
            Dim t = r.ReadByte()
            Select Case t
                Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' INTN BITN FLTN MONEYN DATETIMN GUID
                    r.ReadByte()
                    Dim n = r.ReadByte()
                    If n = 0 Then Return DBNull.Value
                    Return FixedValue(t, n, r)
                Case &H30 : Return FixedValue(&H26, 1, r)
                Case &H34 : Return FixedValue(&H26, 2, r)
                Case &H38 : Return FixedValue(&H26, 4, r)
                Case &H7F : Return FixedValue(&H26, 8, r)
                Case &H32 : Return FixedValue(&H68, 1, r)
                Case &H3B : Return FixedValue(&H6D, 4, r)
                Case &H3E : Return FixedValue(&H6D, 8, r)
                Case &H3C : Return FixedValue(&H6E, 8, r)
                Case &H7A : Return FixedValue(&H6E, 4, r)
                Case &H3D : Return FixedValue(&H6F, 8, r)
                Case &H3A : Return FixedValue(&H6F, 4, r)
                Case &H6A, &H6C ' DECIMALN NUMERICN
                    r.ReadByte()
                    r.ReadByte()
                    Dim scale = r.ReadByte()
                    Dim n = r.ReadByte()
                    If n = 0 Then Return DBNull.Value
                    Dim sign = r.ReadByte()
                    Dim mag = r.ReadBytes(n - 1)
                    Dim b(15) As Byte
                    Array.Copy(mag, b, Math.Min(16, mag.Length))
                    Dim v As New Decimal(BitConverter.ToInt32(b, 0), BitConverter.ToInt32(b, 4), BitConverter.ToInt32(b, 8), sign = 0, scale)
                    Return v
                Case &HE7, &HA7, &HEF, &HAF ' NVARCHAR VARCHAR NCHAR CHAR
                    Dim maxLen = r.ReadUInt16()
                    Dim coll = r.ReadBytes(5)
                    Dim data As Byte()
                    If maxLen = &HFFFF Then
                        data = ReadPlp(r)
                    Else
                        Dim n = r.ReadUInt16()
                        data = If(n = &HFFFF, Nothing, r.ReadBytes(n))
                    End If
                    If data Is Nothing Then Return DBNull.Value
                    Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(data), EncodingOf(coll).GetString(data))
                Case &HA5, &HAD ' VARBINARY BINARY
                    Dim maxLen = r.ReadUInt16()
                    If maxLen = &HFFFF Then
                        Dim d = ReadPlp(r)
                        Return If(d Is Nothing, CObj(DBNull.Value), d)
                    End If
                    Dim n = r.ReadUInt16()
                    Return If(n = &HFFFF, CObj(DBNull.Value), r.ReadBytes(n))
                Case &H63, &H23, &H22 ' NTEXT TEXT IMAGE
                    r.ReadInt32()
                    Dim coll As Byte() = Nothing
                    If t <> &H22 Then coll = r.ReadBytes(5)
                    Dim n = r.ReadInt32()
                    If n = -1 Then Return DBNull.Value
                    Dim data = r.ReadBytes(n)
                    If t = &H22 Then Return data
                    Return If(t = &H63, Encoding.Unicode.GetString(data), EncodingOf(coll).GetString(data))
                Case &H28 ' DATE
                    Dim n = r.ReadByte()
                    If n = 0 Then Return DBNull.Value
                    Dim b = r.ReadBytes(3)
                    Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
                Case Else
                    Throw New StubSqlException(8009, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Unsupported data type 0x" & t.ToString("X2") & ".")
            End Select
        End Function

        Private Function FixedValue(t As Byte, n As Integer, r As BinaryReader) As Object
            Select Case t
                Case &H26
                    Select Case n
                        Case 1 : Return r.ReadByte()
                        Case 2 : Return r.ReadInt16()
                        Case 4 : Return r.ReadInt32()
                        Case Else : Return r.ReadInt64()
                    End Select
                Case &H68 : Return r.ReadByte() <> 0
                Case &H6D : Return If(n = 4, CDbl(r.ReadSingle()), r.ReadDouble())
                Case &H6E
                    If n = 4 Then Return CDec(r.ReadInt32()) / 10000D
                    Dim hi = r.ReadInt32(), lo = r.ReadUInt32()
                    Return CDec((CLng(hi) << 32) Or lo) / 10000D
                Case &H6F
                    If n = 4 Then
                        Dim days = r.ReadUInt16(), mins = r.ReadUInt16()
                        Return Epoch.AddDays(days).AddMinutes(mins)
                    End If
                    Dim d = r.ReadInt32(), ticks = r.ReadUInt32()
                    Return Epoch.AddDays(d).AddMilliseconds(Math.Round(ticks * 10.0 / 3.0, MidpointRounding.AwayFromZero))
                Case &H24 : Return New Guid(r.ReadBytes(16)).ToString()
            End Select
            Return DBNull.Value
        End Function

        ''' <summary>The value to bind in SQLite: numbers as integer/real, bit as 0/1, dates as sortable text.</summary>
        Public Function ToSqlite(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long Then Return Convert.ToInt64(v)
            If TypeOf v Is Decimal Then
                Dim d = CDec(v)
                If d = Decimal.Truncate(d) AndAlso Math.Abs(d) < 9.0E+18D Then Return CLng(d)
                Return CDbl(d)
            End If
            If TypeOf v Is Single OrElse TypeOf v Is Double Then Return Convert.ToDouble(v)
            If TypeOf v Is DateTime Then Return SqlFuncs.ToIso(SqlFuncs.RoundForType(CDate(v), False))
            Return v
        End Function

        ''' <summary>COLMETADATA TYPE_INFO for a SQL Server type.</summary>
        Public Sub WriteTypeInfo(w As BinaryWriter, t As SqlColType, coll As Byte())
            Select Case t.Name
                Case "bit" : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case "tinyint" : w.Write(CByte(&H26)) : w.Write(CByte(1))
                Case "smallint" : w.Write(CByte(&H26)) : w.Write(CByte(2))
                Case "int" : w.Write(CByte(&H26)) : w.Write(CByte(4))
                Case "bigint" : w.Write(CByte(&H26)) : w.Write(CByte(8))
                Case "real" : w.Write(CByte(&H6D)) : w.Write(CByte(4))
                Case "float" : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case "money" : w.Write(CByte(&H6E)) : w.Write(CByte(8))
                Case "smallmoney" : w.Write(CByte(&H6E)) : w.Write(CByte(4))
                Case "decimal", "numeric"
                    ' Decimal and numeric always go out with length 17 and precision capped at 38,
                    ' so each row value carries 16 magnitude bytes; SQL Server sends a shorter
                    ' length (5, 9 or 13) for precisions up to 28.
                    w.Write(CByte(&H6C)) : w.Write(CByte(17)) : w.Write(CByte(Math.Min(38, t.Precision))) : w.Write(CByte(t.Scale))
                Case "datetime", "date" : w.Write(CByte(&H6F)) : w.Write(CByte(8))
                Case "smalldatetime" : w.Write(CByte(&H6F)) : w.Write(CByte(4))
                ' Image columns go out as VARBINARY here; SQL Server describes image columns with
                ' its own IMAGE type, whose rows carry a text pointer.
                Case "varbinary", "binary", "image"
                    w.Write(CByte(&HA5)) : w.Write(CUShort(If(t.Length < 0, &HFFFF, Math.Min(8000, t.Length))))
                ' Any other name, such as varchar or char, goes out as NVARCHAR with the length
                ' doubled to bytes (8000 above 4000 characters, PLP when Length is negative), and
                ' WriteValue sends the value as UTF-16; SQL Server sends varchar and char as 8-bit
                ' types in the code page of the column's collation.
                Case Else
                    w.Write(CByte(&HE7))
                    w.Write(CUShort(If(t.Length < 0, &HFFFF, If(t.Length > 4000, 8000, Math.Max(1, t.Length) * 2))))
                    w.Write(coll)
            End Select
        End Sub

        ''' <summary>One ROW value in the encoding of WriteTypeInfo.</summary>
        Public Sub WriteValue(w As BinaryWriter, t As SqlColType, v As Object)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case t.Name
                Case "bit"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
                Case "tinyint"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(1)) : w.Write(CByte(v))
                Case "smallint"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(2)) : w.Write(CShort(v))
                Case "int"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(4)) : w.Write(CInt(v))
                Case "bigint"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CLng(v))
                Case "real"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(4)) : w.Write(CSng(v))
                Case "float"
                    If isNull Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CDbl(v))
                Case "money"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim x = CLng(Decimal.Round(CDec(v) * 10000D))
                        w.Write(CByte(8)) : w.Write(CInt(x >> 32)) : w.Write(CUInt(x And &HFFFFFFFFL))
                    End If
                Case "smallmoney"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim x = CDec(v) * 10000D
                        If x > Integer.MaxValue OrElse x < Integer.MinValue Then Throw New StubSqlException(8115, "Arithmetic overflow error converting expression to data type smallmoney.")
                        w.Write(CByte(4)) : w.Write(CInt(Decimal.Round(x)))
                    End If
                Case "decimal", "numeric"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim d = Decimal.Round(CDec(v), Math.Min(t.Scale, 28), MidpointRounding.AwayFromZero)
                        Dim scaled = Decimal.Truncate(d * CDec(Math.Pow(10, t.Scale)))
                        Dim bits = Decimal.GetBits(Math.Abs(scaled))
                        w.Write(CByte(17))
                        w.Write(CByte(If(scaled < 0, 0, 1)))
                        w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
                    End If
                Case "datetime", "date"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim d = CDate(v)
                        Dim days = CInt((d.Date - Epoch).TotalDays)
                        Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3, MidpointRounding.AwayFromZero))
                        If ticks >= 25920000 Then days += 1 : ticks = 0
                        w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(ticks))
                    End If
                Case "smalldatetime"
                    If isNull Then
                        w.Write(CByte(0))
                    Else
                        Dim d = SqlFuncs.RoundForType(CDate(v), True)
                        w.Write(CByte(4)) : w.Write(CUShort((d.Date - Epoch).TotalDays)) : w.Write(CUShort(d.TimeOfDay.TotalMinutes))
                    End If
                Case Else
                    Dim b As Byte() = Nothing
                    If Not isNull Then b = If(t.IsBinary, CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(v)))
                    If t.Length < 0 Then
                        ' PLP: total length, one chunk, terminator
                        If isNull Then
                            w.Write(&HFFFFFFFFFFFFFFFFUL)
                        Else
                            w.Write(CULng(b.Length))
                            If b.Length > 0 Then w.Write(CUInt(b.Length)) : w.Write(b)
                            w.Write(0UI)
                        End If
                    ElseIf isNull Then
                        w.Write(CUShort(&HFFFF))
                    Else
                        w.Write(CUShort(Math.Min(b.Length, 65534))) : w.Write(b, 0, Math.Min(b.Length, 65534))
                    End If
            End Select
        End Sub
    End Module
