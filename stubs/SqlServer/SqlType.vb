' SQL Server stand-in: the T-SQL data types as the stand-in stores them in SQLite, reports them to
' SqlClient (TDS TYPE_INFO and values) and reads them from RPC parameters.
Imports System.Data.SqlTypes
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Friend Enum SqlKind
    Bit
    TinyInt
    SmallInt
    Int
    BigInt
    Real
    Float
    Money
    [Decimal]
    DateTime
    NVarChar
    VarBinary
End Enum

''' <summary>A T-SQL type: kind, length (characters or bytes, -1 = max), precision and scale.</summary>
Friend Class SqlType
    Public Kind As SqlKind
    Public Length As Integer
    Public Precision As Byte
    Public Scale As Byte

    Public Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly DeclPattern As New Regex("^\s*([a-z_0-9]+)(?:\s+text)?\s*(?:\(\s*([a-z0-9]+)\s*(?:,\s*(\d+)\s*)?\))?", RegexOptions.IgnoreCase)

    Public Sub New(kind As SqlKind, Optional length As Integer = 0, Optional precision As Integer = 0, Optional scale As Integer = 0)
        Me.Kind = kind
        Me.Length = length
        Me.Precision = CByte(precision)
        Me.Scale = CByte(scale)
    End Sub

    Public Shared Function Dec(precision As Integer, scale As Integer) As SqlType
        ' Out-of-range precision and a scale larger than the precision are clamped here without
        ' complaint, whereas SQL Server rejects such a decimal declaration with an error.
        Return New SqlType(SqlKind.Decimal, 17, Math.Min(38, Math.Max(1, precision)), Math.Min(scale, Math.Min(38, Math.Max(1, precision))))
    End Function

    Public ReadOnly Property IsString As Boolean
        Get
            Return Kind = SqlKind.NVarChar
        End Get
    End Property

    Public ReadOnly Property IsExact As Boolean
        Get
            Return Kind = SqlKind.Money OrElse Kind = SqlKind.Decimal
        End Get
    End Property

    Public ReadOnly Property IsInteger As Boolean
        Get
            Return Kind = SqlKind.Bit OrElse Kind = SqlKind.TinyInt OrElse Kind = SqlKind.SmallInt OrElse Kind = SqlKind.Int OrElse Kind = SqlKind.BigInt
        End Get
    End Property

    ''' <summary>Reads a declared type: T-SQL ("decimal(5, 2)", "nvarchar(max)") or as stored in SQLite
    ''' ("decimal text(5,2)", "INTEGER" of an identity column).</summary>
    Public Shared Function Parse(decl As String) As SqlType
        If String.IsNullOrEmpty(decl) Then Return Nothing
        Dim m As Match = DeclPattern.Match(decl)
        If Not m.Success Then Return Nothing
        Dim name As String = m.Groups(1).Value.ToLowerInvariant()
        Dim a1 As String = m.Groups(2).Value.ToLowerInvariant()
        Dim a2 As String = m.Groups(3).Value
        Dim len As Integer = If(a1 = "max", -1, If(a1 = "", 0, CInt(Math.Min(Val(a1), Integer.MaxValue))))
        ' A length above 8000 silently becomes max here, while SQL Server refuses an explicit
        ' length beyond the type's limit rather than widening it.
        If len > 8000 Then len = -1
        Select Case name
            Case "bit" : Return New SqlType(SqlKind.Bit)
            Case "tinyint" : Return New SqlType(SqlKind.TinyInt)
            Case "smallint" : Return New SqlType(SqlKind.SmallInt)
            Case "int" : Return New SqlType(SqlKind.Int)
            ' "integer" gives bigint here, while in SQL Server it is a synonym for the four-byte
            ' int.
            Case "bigint", "integer" : Return New SqlType(SqlKind.BigInt)
            Case "real" : Return New SqlType(SqlKind.Real)
            Case "float" : Return New SqlType(If(len > 0 AndAlso len <= 24, SqlKind.Real, SqlKind.Float))
            ' smallmoney becomes the eight-byte money here, without SQL Server's narrower
            ' smallmoney range or four-byte storage.
            Case "money", "smallmoney" : Return New SqlType(SqlKind.Money, 8, 19, 4)
            Case "decimal", "numeric", "dec"
                Return Dec(If(len > 0, len, 18), If(a2 = "", 0, CInt(a2)))
            ' All four names share one kind here and are reported and written as datetime, so date
            ' values carry a time part and datetime2 values are rounded to datetime's 1/300-second
            ' steps, where SQL Server keeps them as distinct types.
            Case "datetime", "smalldatetime", "date", "datetime2" : Return New SqlType(SqlKind.DateTime)
            ' char and varchar become Unicode nvarchar here, and char and nchar values are not
            ' padded to their declared length as SQL Server pads fixed-length strings.
            Case "nvarchar", "varchar", "nchar", "char", "sysname"
                Return New SqlType(SqlKind.NVarChar, If(len = 0, 1, len))
            Case "ntext", "text", "xml" : Return New SqlType(SqlKind.NVarChar, -1)
            Case "varbinary", "binary" : Return New SqlType(SqlKind.VarBinary, If(len = 0, 1, len))
            Case "image", "blob" : Return New SqlType(SqlKind.VarBinary, -1)
        End Select
        Return Nothing
    End Function

    ''' <summary>The declaration of a column of this type in SQLite. Money, decimal and datetime keep
    ''' their exact text (TEXT affinity) and compare through the stand-in's collations.</summary>
    Public Function SqliteDecl(tsqlName As String) As String
        Select Case Kind
            Case SqlKind.Money : Return tsqlName.ToLowerInvariant() & " text COLLATE SQLDEC"
            Case SqlKind.Decimal : Return String.Format(Invariant, "decimal text({0},{1}) COLLATE SQLDEC", Precision, Scale)
            Case SqlKind.DateTime : Return tsqlName.ToLowerInvariant() & " text COLLATE SQLDT"
            Case SqlKind.NVarChar : Return tsqlName.ToLowerInvariant() & "(" & If(Length = -1, Integer.MaxValue, Length) & ") COLLATE SQLCI"
            Case SqlKind.VarBinary : Return tsqlName.ToLowerInvariant() & "(" & If(Length = -1, Integer.MaxValue, Length) & ")"
            Case SqlKind.Float, SqlKind.Real : Return tsqlName.ToLowerInvariant()
            Case Else : Return tsqlName.ToLowerInvariant()
        End Select
    End Function

    Public Function TypeName() As String
        Select Case Kind
            Case SqlKind.Decimal : Return String.Format(Invariant, "decimal({0},{1})", Precision, Scale)
            Case SqlKind.NVarChar : Return "nvarchar(" & If(Length = -1, "max", CStr(Length)) & ")"
            Case SqlKind.VarBinary : Return "varbinary(" & If(Length = -1, "max", CStr(Length)) & ")"
            Case Else : Return Kind.ToString().ToLowerInvariant()
        End Select
    End Function

    ' ---- values -------------------------------------------------------------------------------

    ''' <summary>A stored or computed SQLite value as the .NET value of this type (DBNull for NULL).</summary>
    Public Function FromSqlite(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Select Case Kind
            Case SqlKind.Bit
                If TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                    If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                    Return Double.Parse(s, Invariant) <> 0
                End If
                Return Convert.ToDouble(v, Invariant) <> 0
            Case SqlKind.TinyInt, SqlKind.SmallInt, SqlKind.Int, SqlKind.BigInt
                ' A string with a fractional part, such as "1.5", is truncated to 1 here, whereas
                ' SQL Server fails to convert such a string to an integer type.
                If TypeOf v Is String Then Return CLng(Math.Truncate(Decimal.Parse(CStr(v), NumberStyles.Float, Invariant)))
                If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                Return Convert.ToInt64(v, Invariant)
            Case SqlKind.Real, SqlKind.Float
                If TypeOf v Is String Then Return Double.Parse(CStr(v), NumberStyles.Float, Invariant)
                Return Convert.ToDouble(v, Invariant)
            Case SqlKind.Money, SqlKind.Decimal
                Dim d As Decimal
                If TypeOf v Is String Then
                    d = Decimal.Parse(CStr(v), NumberStyles.Float, Invariant)
                Else
                    d = Convert.ToDecimal(v, Invariant)
                End If
                Return Math.Round(d, Scale, MidpointRounding.AwayFromZero)
            Case SqlKind.DateTime
                If TypeOf v Is DateTime Then Return v
                Dim dt As DateTime
                If Not TryParseDate(CStr(v), dt) Then Throw New SqlError(241, "Conversion failed when converting date and/or time from character string.")
                Return dt
            Case SqlKind.NVarChar
                If TypeOf v Is Double Then Return CDbl(v).ToString("R", Invariant)
                If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
                Return Convert.ToString(v, Invariant)
            Case Else
                If TypeOf v Is String Then Return Encoding.UTF8.GetBytes(CStr(v))
                Return v
        End Select
    End Function

    ''' <summary>A .NET value of this type (from a parameter) as SQLite stores it.</summary>
    Public Function ToSqlite(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Select Case Kind
            Case SqlKind.Bit : Return If(Convert.ToBoolean(v), 1L, 0L)
            Case SqlKind.TinyInt, SqlKind.SmallInt, SqlKind.Int, SqlKind.BigInt : Return Convert.ToInt64(v)
            Case SqlKind.Real, SqlKind.Float : Return Convert.ToDouble(v)
            Case SqlKind.Money, SqlKind.Decimal : Return Convert.ToDecimal(v).ToString("F" & Scale, Invariant)
            Case SqlKind.DateTime : Return FormatDate(CDate(v))
            Case Else : Return v
        End Select
    End Function

    Public Shared Function FormatDate(d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Invariant)
    End Function

    Private Shared ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff",
        "yyyy-MM-dd", "yyyyMMdd", "yyyy-MM-dd HH:mm", "yyyyMMdd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}

    Public Shared Function TryParseDate(s As String, ByRef d As DateTime) As Boolean
        s = s.Trim()
        If DateTime.TryParseExact(s, DateFormats, Invariant, DateTimeStyles.None, d) Then Return True
        Return DateTime.TryParse(s, Invariant, DateTimeStyles.None, d)
    End Function

    ''' <summary>A date as SQL Server's datetime keeps it (steps of 1/300 second).</summary>
    Public Shared Function RoundDate(d As DateTime) As DateTime
        Return New SqlDateTime(d).Value
    End Function

    ' ---- TDS -----------------------------------------------------------------------------------

    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly Property IsPlp As Boolean
        Get
            Return (Kind = SqlKind.NVarChar AndAlso (Length = -1 OrElse Length > 4000)) OrElse (Kind = SqlKind.VarBinary AndAlso (Length = -1 OrElse Length > 8000))
        End Get
    End Property

    ''' <summary>Fixed-length TDS type of a NOT NULL column (SqlClient reads such columns without a length).</summary>
    Private Function FixedType() As Byte
        Select Case Kind
            Case SqlKind.Bit : Return &H32
            Case SqlKind.TinyInt : Return &H30
            Case SqlKind.SmallInt : Return &H34
            Case SqlKind.Int : Return &H38
            Case SqlKind.BigInt : Return &H7F
            Case SqlKind.Real : Return &H3B
            Case SqlKind.Float : Return &H3E
            Case SqlKind.Money : Return &H3C
            Case SqlKind.DateTime : Return &H3D
        End Select
        Return 0
    End Function

    Public Sub WriteTypeInfo(w As BinaryWriter, nullable As Boolean)
        If Not nullable AndAlso FixedType() <> 0 Then w.Write(FixedType()) : Return
        Select Case Kind
            Case SqlKind.Bit : w.Write(CByte(&H68)) : w.Write(CByte(1))
            Case SqlKind.TinyInt : w.Write(CByte(&H26)) : w.Write(CByte(1))
            Case SqlKind.SmallInt : w.Write(CByte(&H26)) : w.Write(CByte(2))
            Case SqlKind.Int : w.Write(CByte(&H26)) : w.Write(CByte(4))
            Case SqlKind.BigInt : w.Write(CByte(&H26)) : w.Write(CByte(8))
            Case SqlKind.Real : w.Write(CByte(&H6D)) : w.Write(CByte(4))
            Case SqlKind.Float : w.Write(CByte(&H6D)) : w.Write(CByte(8))
            Case SqlKind.Money : w.Write(CByte(&H6E)) : w.Write(CByte(8))
            Case SqlKind.Decimal : w.Write(CByte(&H6A)) : w.Write(CByte(17)) : w.Write(Precision) : w.Write(Scale)
            Case SqlKind.DateTime : w.Write(CByte(&H6F)) : w.Write(CByte(8))
            Case SqlKind.NVarChar
                w.Write(CByte(&HE7)) : w.Write(If(IsPlp, &HFFFFUS, CUShort(Math.Max(1, Length) * 2))) : w.Write(Collation)
            Case SqlKind.VarBinary
                w.Write(CByte(&HA5)) : w.Write(If(IsPlp, &HFFFFUS, CUShort(Math.Max(1, Length))))
        End Select
    End Sub

    ''' <summary>Writes a .NET value (from FromSqlite) in this type's TDS row format.</summary>
    Public Sub WriteValue(w As BinaryWriter, v As Object, nullable As Boolean)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        If Not nullable AndAlso FixedType() <> 0 Then
            ' fixed length: the value without its length byte
            Dim ms As New MemoryStream()
            Using tmp As New BinaryWriter(ms)
                WriteValue(tmp, v, True)
            End Using
            Dim b As Byte() = ms.ToArray()
            w.Write(b, 1, b.Length - 1)
            Return
        End If
        Select Case Kind
            Case SqlKind.Bit
                If isNull Then w.Write(CByte(0)) Else w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
            Case SqlKind.TinyInt, SqlKind.SmallInt, SqlKind.Int, SqlKind.BigInt
                If isNull Then w.Write(CByte(0)) : Return
                Dim n As Long = CLng(v)
                Select Case Kind
                    ' A tinyint outside 0 to 255 keeps only its low byte here (300 becomes 44),
                    ' where SQL Server raises an arithmetic overflow, and a smallint out of range
                    ' surfaces as a .NET OverflowException from CShort rather than as an SqlError.
                    Case SqlKind.TinyInt : w.Write(CByte(1)) : w.Write(CByte(n And &HFF))
                    Case SqlKind.SmallInt : w.Write(CByte(2)) : w.Write(CShort(n))
                    Case SqlKind.Int
                        If n < Integer.MinValue OrElse n > Integer.MaxValue Then Throw New SqlError(8115, "Arithmetic overflow error converting expression to data type int.")
                        w.Write(CByte(4)) : w.Write(CInt(n))
                    Case Else : w.Write(CByte(8)) : w.Write(n)
                End Select
            Case SqlKind.Real
                If isNull Then w.Write(CByte(0)) Else w.Write(CByte(4)) : w.Write(CSng(v))
            Case SqlKind.Float
                If isNull Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CDbl(v))
            Case SqlKind.Money
                If isNull Then w.Write(CByte(0)) : Return
                Dim m As Long = CLng(Decimal.Round(CDec(v) * 10000D))
                w.Write(CByte(8)) : w.Write(CInt(m >> 32)) : w.Write(CUInt(m And &HFFFFFFFFL))
            Case SqlKind.Decimal
                If isNull Then w.Write(CByte(0)) : Return
                Dim sd As SqlDecimal = SqlDecimal.ConvertToPrecScale(New SqlDecimal(CDec(v)), Precision, Scale)
                w.Write(CByte(17)) : w.Write(CByte(If(sd.IsPositive, 1, 0)))
                For Each part As Integer In sd.Data
                    w.Write(part)
                Next
            Case SqlKind.DateTime
                If isNull Then w.Write(CByte(0)) : Return
                Dim sdt As New SqlDateTime(CDate(v))
                w.Write(CByte(8)) : w.Write(sdt.DayTicks) : w.Write(sdt.TimeTicks)
            Case SqlKind.NVarChar, SqlKind.VarBinary
                Dim data As Byte() = Nothing
                If Not isNull Then data = If(Kind = SqlKind.NVarChar, Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte()))
                If IsPlp Then
                    If isNull Then w.Write(&HFFFFFFFFFFFFFFFFUL) : Return
                    w.Write(CULng(data.Length))
                    If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                    w.Write(0)
                Else
                    If isNull Then w.Write(&HFFFFUS) : Return
                    If data.Length > 8000 Then Throw New SqlError(8152, "String or binary data would be truncated.")
                    w.Write(CUShort(data.Length)) : w.Write(data)
                End If
        End Select
    End Sub

    ''' <summary>Reads a parameter's TYPE_INFO (RPC request).</summary>
    Public Shared Function ReadTypeInfo(r As BinaryReader) As SqlType
        Dim t As Byte = r.ReadByte()
        Select Case t
            Case &H26
                Select Case r.ReadByte()
                    Case 1 : Return New SqlType(SqlKind.TinyInt)
                    Case 2 : Return New SqlType(SqlKind.SmallInt)
                    Case 4 : Return New SqlType(SqlKind.Int)
                    Case Else : Return New SqlType(SqlKind.BigInt)
                End Select
            Case &H68 : r.ReadByte() : Return New SqlType(SqlKind.Bit)
            Case &H6D : Return New SqlType(If(r.ReadByte() = 4, SqlKind.Real, SqlKind.Float))
            Case &H6E : r.ReadByte() : Return New SqlType(SqlKind.Money, 8, 19, 4)
            Case &H6A, &H6C
                r.ReadByte()
                Dim p As Byte = r.ReadByte()
                Return Dec(p, r.ReadByte())
            Case &H6F : r.ReadByte() : Return New SqlType(SqlKind.DateTime)
            Case &H28 : Return New SqlType(SqlKind.DateTime, 0, 0, 255)
            Case &H2A : Return New SqlType(SqlKind.DateTime, 0, 0, 100 + r.ReadByte())
            Case &HE7, &HEF, &HA7, &HAF
                Dim max As UShort = r.ReadUInt16()
                r.ReadBytes(5)
                Dim wide As Boolean = t = &HE7 OrElse t = &HEF
                Return New SqlType(SqlKind.NVarChar, If(max = &HFFFFUS, -1, If(wide, max \ 2, CInt(max))), If(wide, 0, 1))
            Case &HA5, &HAD
                Dim max As UShort = r.ReadUInt16()
                Return New SqlType(SqlKind.VarBinary, If(max = &HFFFFUS, -1, CInt(max)))
            Case &H63, &H23
                r.ReadInt32() : r.ReadBytes(5)
                Return New SqlType(SqlKind.NVarChar, -1, If(t = &H63, 2, 3))
            Case &H22
                r.ReadInt32()
                Return New SqlType(SqlKind.VarBinary, -1, 2)
        End Select
        ' Parameter types not handled above, such as uniqueidentifier or datetimeoffset, end in
        ' this error, although SQL Server accepts them.
        Throw New SqlError(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Parameter type 0x" & t.ToString("X2") & " is not supported by this server.")
    End Function

    ''' <summary>Reads a parameter value of this type (after ReadTypeInfo) as a .NET value.</summary>
    Public Function ReadValue(r As BinaryReader) As Object
        Select Case Kind
            Case SqlKind.Bit, SqlKind.TinyInt, SqlKind.SmallInt, SqlKind.Int, SqlKind.BigInt
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 1 : Return If(Kind = SqlKind.Bit, CObj(r.ReadByte() <> 0), CObj(CLng(r.ReadByte())))
                    Case 2 : Return CLng(r.ReadInt16())
                    Case 4 : Return CLng(r.ReadInt32())
                    Case Else : Return r.ReadInt64()
                End Select
            Case SqlKind.Real, SqlKind.Float
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 4 : Return CDbl(r.ReadSingle())
                    Case Else : Return r.ReadDouble()
                End Select
            Case SqlKind.Money
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 4 : Return r.ReadInt32() / 10000D
                    Case Else
                        Dim hi As Long = r.ReadInt32()
                        Dim lo As Long = r.ReadUInt32()
                        Return ((hi << 32) Or lo) / 10000D
                End Select
            Case SqlKind.Decimal
                Dim len As Integer = r.ReadByte()
                If len = 0 Then Return DBNull.Value
                Dim positive As Boolean = r.ReadByte() = 1
                Dim raw As Byte() = r.ReadBytes(len - 1)
                Dim data(3) As Integer
                Dim buf(15) As Byte
                Array.Copy(raw, buf, raw.Length)
                For i As Integer = 0 To 3
                    data(i) = BitConverter.ToInt32(buf, i * 4)
                Next
                Return New SqlDecimal(Precision, Scale, positive, data).Value
            Case SqlKind.DateTime
                If Scale = 255 Then ' date
                    If r.ReadByte() = 0 Then Return DBNull.Value
                    Return New DateTime(1, 1, 1).AddDays(ReadUInt24(r))
                ElseIf Scale >= 100 Then ' datetime2(n)
                    Dim len As Integer = r.ReadByte()
                    If len = 0 Then Return DBNull.Value
                    Dim tb As Byte() = r.ReadBytes(len - 3)
                    Dim units As Long = 0
                    For i As Integer = tb.Length - 1 To 0 Step -1
                        units = (units << 8) Or tb(i)
                    Next
                    Dim ticks As Long = units * CLng(Math.Pow(10, 7 - (Scale - 100)))
                    Return New DateTime(1, 1, 1).AddDays(ReadUInt24(r)).AddTicks(ticks)
                End If
                Select Case r.ReadByte()
                    Case 0 : Return DBNull.Value
                    Case 4
                        Dim days As Integer = r.ReadUInt16()
                        Return New DateTime(1900, 1, 1).AddDays(days).AddMinutes(r.ReadUInt16())
                    Case Else
                        Dim days As Integer = r.ReadInt32()
                        Return New SqlDateTime(days, r.ReadInt32()).Value
                End Select
            Case Else
                Dim data As Byte()
                If Precision = 2 OrElse Precision = 3 Then ' text, ntext, image
                    Dim len As Integer = r.ReadInt32()
                    If len = -1 Then Return DBNull.Value
                    data = r.ReadBytes(len)
                ElseIf IsPlp Then
                    Dim total As ULong = r.ReadUInt64()
                    If total = &HFFFFFFFFFFFFFFFFUL Then Return DBNull.Value
                    Using ms As New MemoryStream()
                        Do
                            Dim chunk As Integer = r.ReadInt32()
                            If chunk = 0 Then Exit Do
                            ms.Write(r.ReadBytes(chunk), 0, chunk)
                        Loop
                        data = ms.ToArray()
                    End Using
                Else
                    Dim len As UShort = r.ReadUInt16()
                    If len = &HFFFFUS Then Return DBNull.Value
                    data = r.ReadBytes(len)
                End If
                If Kind = SqlKind.VarBinary Then Return data
                ' Non-Unicode text parameters are decoded as code page 1252 whatever collation
                ' their skipped TYPE_INFO bytes name, while SQL Server uses the code page of that
                ' collation.
                If Precision = 1 OrElse Precision = 3 Then Return Encoding.GetEncoding(1252).GetString(data)
                Return Encoding.Unicode.GetString(data)
        End Select
    End Function

    Private Shared Function ReadUInt24(r As BinaryReader) As Integer
        Dim b As Byte() = r.ReadBytes(3)
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function
End Class

''' <summary>A T-SQL error as SQL Server raises it (number, class 16); SqlClient turns it into SqlException.</summary>
Friend Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class
