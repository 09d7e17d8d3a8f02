' Stand-in for Microsoft SQL Server: the TDS 7.4 wire format (packets, tokens, data types) that
' System.Data.SqlClient speaks. Written from the TDS protocol specification, with only what the
' client sends and reads.

'==========================================================================================
' Reads the little-endian fields of one TDS message.
'==========================================================================================
Public Class TdsReader
    Public Data As Byte()
    Public Pos As Integer

    Public Sub New(ByVal inData As Byte(), Optional ByVal inPos As Integer = 0)
        Data = inData
        Pos = inPos
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function ReadByte() As Byte
        Dim b As Byte = Data(Pos)
        Pos += 1
        Return b
    End Function

    Public Function ReadBytes(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function

    Public Function ReadUInt16() As Integer
        Dim v As Integer = Data(Pos) Or (CInt(Data(Pos + 1)) << 8)
        Pos += 2
        Return v
    End Function

    Public Function ReadInt32() As Integer
        Dim v As Integer = BitConverter.ToInt32(Data, Pos)
        Pos += 4
        Return v
    End Function

    Public Function ReadUInt32() As UInteger
        Dim v As UInteger = BitConverter.ToUInt32(Data, Pos)
        Pos += 4
        Return v
    End Function

    Public Function ReadInt64() As Long
        Dim v As Long = BitConverter.ToInt64(Data, Pos)
        Pos += 8
        Return v
    End Function

    ' Unsigned integer of n bytes (n up to 8), little-endian.
    Public Function ReadUIntN(ByVal n As Integer) As ULong
        Dim v As ULong = 0
        For i As Integer = n - 1 To 0 Step -1
            v = (v << 8) Or Data(Pos + i)
        Next
        Pos += n
        Return v
    End Function

    Public Function ReadUnicode(ByVal chars As Integer) As String
        Dim s As String = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function

    Public Function ReadBVarChar() As String
        Return ReadUnicode(ReadByte())
    End Function

    Public Function ReadUsVarChar() As String
        Return ReadUnicode(ReadUInt16())
    End Function
End Class

'==========================================================================================
' Builds the bytes of a TDS message.
'==========================================================================================
Public Class TdsWriter
    Public Buffer As New MemoryStream()

    Public Sub WriteByte(ByVal b As Integer)
        Buffer.WriteByte(CByte(b And &HFF))
    End Sub

    Public Sub WriteBytes(ByVal b As Byte())
        Buffer.Write(b, 0, b.Length)
    End Sub

    Public Sub WriteUInt16(ByVal v As Integer)
        WriteByte(v And &HFF)
        WriteByte((v >> 8) And &HFF)
    End Sub

    Public Sub WriteInt32(ByVal v As Integer)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteInt64(ByVal v As Long)
        WriteBytes(BitConverter.GetBytes(v))
    End Sub

    Public Sub WriteUIntN(ByVal v As ULong, ByVal n As Integer)
        For i As Integer = 0 To n - 1
            WriteByte(CInt(v And &HFFUL))
            v >>= 8
        Next
    End Sub

    Public Sub WriteBVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        WriteByte(s.Length)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub WriteUsVarChar(ByVal s As String)
        If s Is Nothing Then s = ""
        WriteUInt16(s.Length)
        WriteBytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Function ToArray() As Byte()
        Return Buffer.ToArray()
    End Function
End Class

'==========================================================================================
' A column or parameter type (TYPE_INFO), with TVP columns for table-valued parameters.
'==========================================================================================
Public Class TdsType
    Public Code As Byte
    Public Length As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public Collation As Byte()
    Public IsPlp As Boolean
    Public TypeName As String = ""
    Public Columns As List(Of TdsColumn)

    ' SQL_Latin1_General_CP1_CI_AS: LCID 0x0409, sort id 52 (code page 1252).
    Public Shared ReadOnly DefaultCollation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Shared Function Make(ByVal code As Byte, Optional ByVal length As Integer = 0) As TdsType
        Dim t As New TdsType()
        t.Code = code
        t.Length = length
        If code = &HE7 Or code = &HEF Or code = &HA7 Or code = &HAF Then t.Collation = DefaultCollation
        t.IsPlp = (length = &HFFFF) And (code = &HE7 Or code = &HA7 Or code = &HA5)
        Return t
    End Function

    ' A type named in a data file: int bigint smallint tinyint bit decimal[(p,s)] money float real
    ' nvarchar varchar datetime date uniqueidentifier varbinary (as SQL Server names them).
    Public Shared Function FromName(ByVal name As String, ByVal values As IEnumerable(Of String)) As TdsType
        Dim n As String = name.Trim().ToLowerInvariant()
        Dim args As String = ""
        Dim p As Integer = n.IndexOf("("c)
        If p >= 0 Then
            args = n.Substring(p + 1).TrimEnd(")"c)
            n = n.Substring(0, p).Trim()
        End If
        Dim longest As Integer = 0
        For Each v As String In values
            If v IsNot Nothing AndAlso v.Length > longest Then longest = v.Length
        Next
        Select Case n
            Case "int" : Return Make(&H26, 4)
            Case "bigint" : Return Make(&H26, 8)
            Case "smallint" : Return Make(&H26, 2)
            Case "tinyint" : Return Make(&H26, 1)
            Case "bit" : Return Make(&H68, 1)
            Case "money" : Return Make(&H6E, 8)
            ' Any argument to float is ignored, so float(24) is still announced as 8 bytes. SQL
            ' Server stores float(1) through float(24) as the 4-byte real.
            Case "float" : Return Make(&H6D, 8)
            Case "real" : Return Make(&H6D, 4)
            Case "datetime" : Return Make(&H6F, 8)
            Case "date" : Return Make(&H28)
            Case "uniqueidentifier" : Return Make(&H24, 16)
            Case "decimal", "numeric"
                ' A decimal or numeric with no (p,s) gets precision 38 here, with a scale taken
                ' from the longest fraction among the values, capped at 18. SQL Server gives a
                ' plain decimal precision 18 and scale 0.
                Dim t As TdsType = Make(&H6A, 17)
                t.Precision = 38
                If args <> "" Then
                    Dim ps As String() = args.Split(","c)
                    t.Precision = CByte(ps(0).Trim())
                    If ps.Length > 1 Then t.Scale = CByte(ps(1).Trim())
                Else
                    ' Without a scale the column takes as many decimals as its values show.
                    For Each v As String In values
                        If v Is Nothing Then Continue For
                        Dim d As Integer = v.IndexOf("."c)
                        If d >= 0 Then t.Scale = CByte(Math.Min(18, Math.Max(t.Scale, v.Length - d - 1)))
                    Next
                End If
                t.Length = DecimalLength(t.Precision)
                Return t
            ' In this stub nchar, ntext, sysname and xml all go out as nvarchar (0xE7). Likewise
            ' char and text go out as varchar, and binary and image as varbinary. SQL Server
            ' describes such columns with their own types, for example xml as 0xF1, nchar as 0xEF,
            ' char as 0xAF and binary as 0xAD.
            Case "nvarchar", "nchar", "ntext", "xml", "sysname"
                ' A declared length such as nvarchar(50) is dropped. The column is announced as
                ' 8000 bytes, or as max when some value is longer than the limit (4000 characters
                ' here, 8000 for varchar, 16000 hex characters for varbinary). SQL Server
                ' announces the declared size, which is 100 bytes for nvarchar(50).
                Return Make(&HE7, If(longest > 4000 Or args = "max", &HFFFF, 8000))
            Case "varchar", "char", "text"
                Return Make(&HA7, If(longest > 8000 Or args = "max", &HFFFF, 8000))
            Case "varbinary", "binary", "image"
                Return Make(&HA5, If(longest > 16000 Or args = "max", &HFFFF, 8000))
        End Select
        Throw New FormatException("unknown column type '" & name & "'")
    End Function

    Public Shared Function DecimalLength(ByVal precision As Integer) As Integer
        If precision <= 9 Then Return 5
        If precision <= 19 Then Return 9
        If precision <= 28 Then Return 13
        Return 17
    End Function

    ' Code page of a collation: the sort id when there is one, else the LCID's usual page.
    Public Function GetEncoding() As Encoding
        Try
            Dim page As Integer = 1252
            ' Every nonzero sort id is read here as code page 1252. In SQL Server, sort ids also
            ' stand for other code pages, as the SQL collations on code pages 437 and 850 do.
            If Collation IsNot Nothing Then
                Dim lcid As Integer = Collation(0) Or (CInt(Collation(1)) << 8) Or ((CInt(Collation(2)) And &HF) << 16)
                If Collation(4) = 0 Then page = New CultureInfo(lcid).TextInfo.ANSICodePage
            End If
            Return Encoding.GetEncoding(page)
        Catch ex As Exception
            Return Encoding.GetEncoding(28591)
        End Try
    End Function
End Class

Public Class TdsColumn
    Public Name As String
    Public Type As TdsType
    Public Flags As Integer = 1
    ' Table name or alias the column comes from (SELECT with joins).
    Public Qualifier As String = ""
End Class

'==========================================================================================
' TYPE_INFO and values: read from a request, written into an answer.
'==========================================================================================
Public Module mod_tds_types

    Private ReadOnly BaseDate1900 As New DateTime(1900, 1, 1)

    Public Function ReadTypeInfo(ByVal r As TdsReader) As TdsType
        Dim t As New TdsType()
        t.Code = r.ReadByte()
        Select Case t.Code
            Case &H1F : t.Length = 0
            Case &H30, &H32 : t.Length = 1
            Case &H34 : t.Length = 2
            Case &H38, &H3A, &H3B, &H7A : t.Length = 4
            Case &H7F, &H3C, &H3D, &H3E : t.Length = 8
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                t.Length = r.ReadByte()
            Case &H6A, &H6C, &H37, &H3F
                t.Length = r.ReadByte()
                t.Precision = r.ReadByte()
                t.Scale = r.ReadByte()
            Case &H28
            Case &H29, &H2A, &H2B
                t.Scale = r.ReadByte()
            Case &HA7, &HAF, &HE7, &HEF
                t.Length = r.ReadUInt16()
                t.Collation = r.ReadBytes(5)
                t.IsPlp = (t.Length = &HFFFF)
            Case &HA5, &HAD
                t.Length = r.ReadUInt16()
                t.IsPlp = (t.Length = &HFFFF)
            Case &H23, &H63
                t.Length = r.ReadInt32()
                t.Collation = r.ReadBytes(5)
            Case &H22
                t.Length = r.ReadInt32()
            Case &HF1
                If r.ReadByte() = 1 Then
                    r.ReadBVarChar() : r.ReadBVarChar() : r.ReadUsVarChar()
                End If
                t.IsPlp = True
            Case &HF3
                Dim db As String = r.ReadBVarChar()
                Dim schema As String = r.ReadBVarChar()
                t.TypeName = r.ReadBVarChar()
                If schema <> "" Then t.TypeName = schema & "." & t.TypeName
                t.Columns = New List(Of TdsColumn)()
                Dim count As Integer = r.ReadUInt16()
                If count <> &HFFFF Then
                    For i As Integer = 1 To count
                        Dim c As New TdsColumn()
                        r.ReadUInt32()
                        c.Flags = r.ReadUInt16()
                        c.Type = ReadTypeInfo(r)
                        c.Name = r.ReadBVarChar()
                        t.Columns.Add(c)
                    Next
                End If
                ' Optional ORDER_UNIQUE (0x10) and COLUMN_ORDERING (0x11), then TVP_END (0x00).
                Do
                    Dim tok As Byte = r.ReadByte()
                    If tok = 0 Then Exit Do
                    Dim n As Integer = r.ReadUInt16()
                    r.Pos += If(tok = &H10, n * 3, n * 2)
                Loop
            ' Types not listed here, such as sql_variant (0x62) and user-defined types (0xF0),
            ' throw in this stub, although SQL Server accepts them as RPC parameters.
            Case Else
                Throw New NotSupportedException("TDS type 0x" & t.Code.ToString("X2"))
        End Select
        Return t
    End Function

    Public Sub WriteTypeInfo(ByVal w As TdsWriter, ByVal t As TdsType)
        w.WriteByte(t.Code)
        Select Case t.Code
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                w.WriteByte(t.Length)
            Case &H6A, &H6C, &H37, &H3F
                w.WriteByte(t.Length) : w.WriteByte(t.Precision) : w.WriteByte(t.Scale)
            Case &H29, &H2A, &H2B
                w.WriteByte(t.Scale)
            Case &HA7, &HAF, &HE7, &HEF
                w.WriteUInt16(t.Length)
                w.WriteBytes(If(t.Collation, TdsType.DefaultCollation))
            Case &HA5, &HAD
                w.WriteUInt16(t.Length)
            Case &H23, &H63
                w.WriteInt32(t.Length)
                w.WriteBytes(If(t.Collation, TdsType.DefaultCollation))
            Case &H22
                w.WriteInt32(t.Length)
            Case &HF1
                w.WriteByte(0)
        End Select
    End Sub

    Private Function ReadPlp(ByVal r As TdsReader) As Byte()
        Dim total As ULong = r.ReadUIntN(8)
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n As Integer = r.ReadInt32()
            If n = 0 Then Exit Do
            ms.Write(r.Data, r.Pos, n)
            r.Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Private Function TimeFromUnits(ByVal units As ULong, ByVal scale As Integer) As TimeSpan
        Dim ticks As Decimal = CDec(units) * CDec(10000000) / CDec(Math.Pow(10, scale))
        Return TimeSpan.FromTicks(CLng(ticks))
    End Function

    Private Function TimeLength(ByVal scale As Integer) As Integer
        If scale <= 2 Then Return 3
        If scale <= 4 Then Return 4
        Return 5
    End Function

    ' One value of type t; DBNull.Value for NULL. A TVP gives a DataTable-like list of rows.
    Public Function ReadValue(ByVal r As TdsReader, ByVal t As TdsType) As Object
        Select Case t.Code
            Case &H1F : Return DBNull.Value
            Case &H30 : Return r.ReadByte()
            Case &H32 : Return r.ReadByte() <> 0
            Case &H34 : Return CShort(r.ReadUInt16() And &HFFFF)
            Case &H38 : Return r.ReadInt32()
            Case &H7F : Return r.ReadInt64()
            Case &H3B : Return BitConverter.ToSingle(r.ReadBytes(4), 0)
            Case &H3E : Return BitConverter.ToDouble(r.ReadBytes(8), 0)
            Case &H3C, &H7A, &H3A, &H3D
                Return ReadFixedSized(r, t.Code, If(t.Code = &H7A Or t.Code = &H3A, 4, 8))
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Select Case t.Code
                    Case &H26
                        Select Case n
                            Case 1 : Return r.ReadByte()
                            Case 2 : Return CShort(r.ReadUInt16() And &HFFFF)
                            Case 4 : Return r.ReadInt32()
                            Case Else : Return r.ReadInt64()
                        End Select
                    Case &H68 : Return r.ReadByte() <> 0
                    Case &H6D
                        If n = 4 Then Return BitConverter.ToSingle(r.ReadBytes(4), 0)
                        Return BitConverter.ToDouble(r.ReadBytes(8), 0)
                    Case &H6E : Return ReadFixedSized(r, If(n = 4, &H7A, &H3C), n)
                    Case &H6F : Return ReadFixedSized(r, If(n = 4, &H3A, &H3D), n)
                    Case Else : Return New Guid(r.ReadBytes(16))
                End Select
            Case &H6A, &H6C, &H37, &H3F
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim positive As Boolean = r.ReadByte() = 1
                Dim mag As Byte() = r.ReadBytes(n - 1)
                Dim parts(3) As Integer
                For i As Integer = 0 To Math.Min(mag.Length, 12) - 1
                    parts(i \ 4) = parts(i \ 4) Or (CInt(mag(i)) << (8 * (i Mod 4)))
                Next
                Return New Decimal(parts(0), parts(1), parts(2), Not positive, t.Scale)
            Case &H28
                If r.ReadByte() = 0 Then Return DBNull.Value
                Return New DateTime(1, 1, 1).AddDays(CDbl(r.ReadUIntN(3)))
            Case &H29
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Return TimeFromUnits(r.ReadUIntN(n), t.Scale)
            Case &H2A, &H2B
                Dim n As Integer = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim tl As Integer = n - 3 - If(t.Code = &H2B, 2, 0)
                Dim tm As TimeSpan = TimeFromUnits(r.ReadUIntN(tl), t.Scale)
                Dim dt As DateTime = New DateTime(1, 1, 1).AddDays(CDbl(r.ReadUIntN(3))).Add(tm)
                If t.Code = &H2A Then Return dt
                Dim offs As Short = CShort(r.ReadUInt16() And &HFFFF)
                Return New DateTimeOffset(dt.AddMinutes(offs), TimeSpan.FromMinutes(offs))
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD, &HF1, &H23, &H63, &H22
                Dim b As Byte()
                If t.IsPlp Then
                    b = ReadPlp(r)
                ElseIf t.Code = &H23 Or t.Code = &H63 Or t.Code = &H22 Then
                    Dim n As Integer = r.ReadInt32()
                    b = If(n = -1, Nothing, r.ReadBytes(n))
                Else
                    Dim n As Integer = r.ReadUInt16()
                    b = If(n = &HFFFF, Nothing, r.ReadBytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                Select Case t.Code
                    Case &HE7, &HEF, &HF1, &H63 : Return Encoding.Unicode.GetString(b)
                    Case &HA7, &HAF, &H23 : Return t.GetEncoding().GetString(b)
                    Case Else : Return b
                End Select
            Case &HF3
                Dim rows As New List(Of Object())()
                Do
                    Dim tok As Byte = r.ReadByte()
                    If tok = 0 Then Exit Do
                    Dim row(t.Columns.Count - 1) As Object
                    For i As Integer = 0 To t.Columns.Count - 1
                        ' A column flagged as default (0x200) carries no value.
                        If (t.Columns(i).Flags And &H200) <> 0 Then
                            row(i) = DBNull.Value
                        Else
                            row(i) = ReadValue(r, t.Columns(i).Type)
                        End If
                    Next
                    rows.Add(row)
                Loop
                Return rows
        End Select
        Throw New NotSupportedException("TDS type 0x" & t.Code.ToString("X2"))
    End Function

    Private Function ReadFixedSized(ByVal r As TdsReader, ByVal code As Integer, ByVal n As Integer) As Object
        Select Case code
            Case &H7A : Return CDec(r.ReadInt32()) / 10000D
            Case &H3C
                Dim hi As Long = r.ReadInt32()
                Dim lo As Long = r.ReadUInt32()
                Return CDec((hi << 32) Or lo) / 10000D
            Case &H3A
                Dim days As Integer = r.ReadUInt16()
                Dim mins As Integer = r.ReadUInt16()
                Return BaseDate1900.AddDays(days).AddMinutes(mins)
            Case Else
                Dim days As Integer = r.ReadInt32()
                Dim ticks As UInteger = r.ReadUInt32()
                Return BaseDate1900.AddDays(days).AddMilliseconds(Math.Round(ticks * 10.0 / 3.0))
        End Select
    End Function

    ' Turns a value from a data file (text) or from a request into the .NET value of type t.
    Public Function ConvertTo(ByVal v As Object, ByVal t As TdsType) As Object
        If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Dim s As String = TryCast(v, String)
        Select Case t.Code
            Case &H26, &H30, &H34, &H38, &H7F
                ' Text with a fraction is rounded here: "2.5" gives 2, through the banker's
                ' rounding of Convert.ToInt64. SQL Server refuses to convert a string such as
                ' '2.5' to int.
                Return Convert.ToInt64(If(s IsNot Nothing, CObj(Decimal.Parse(s, NumberStyles.Float, inv)), v), inv)
            Case &H68, &H32
                ' Only "1" and "true" (in any case) give true in this stub, so "2" or "-1" give
                ' false and "yes" gives false. SQL Server turns any nonzero numeric string into 1,
                ' accepts TRUE and FALSE, and fails on other text.
                If s IsNot Nothing Then Return s.Trim() = "1" OrElse s.Trim().ToLowerInvariant() = "true"
                Return Convert.ToBoolean(v, inv)
            Case &H6D, &H3B, &H3E
                Return Convert.ToDouble(v, inv)
            Case &H6E, &H3C, &H7A, &H6A, &H6C, &H37, &H3F
                If s IsNot Nothing Then Return Decimal.Parse(s, NumberStyles.Float, inv)
                Return Convert.ToDecimal(v, inv)
            Case &H6F, &H3A, &H3D, &H28, &H2A
                If s IsNot Nothing Then Return DateTime.Parse(s, inv)
                If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
                Return Convert.ToDateTime(v, inv)
            Case &H29
                If s IsNot Nothing Then Return TimeSpan.Parse(s, inv)
                If TypeOf v Is DateTime Then Return CDate(v).TimeOfDay
                Return v
            Case &H2B
                If s IsNot Nothing Then Return DateTimeOffset.Parse(s, inv)
                If TypeOf v Is DateTime Then Return New DateTimeOffset(CDate(v), TimeSpan.Zero)
                Return v
            Case &H24
                If s IsNot Nothing Then Return New Guid(s)
                Return v
            Case &HA5, &HAD, &H22
                If s IsNot Nothing Then
                    Dim hex As String = If(s.StartsWith("0x", StringComparison.OrdinalIgnoreCase), s.Substring(2), s)
                    Dim b(hex.Length \ 2 - 1) As Byte
                    For i As Integer = 0 To b.Length - 1
                        b(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
                    Next
                    Return b
                End If
                Return v
            Case Else
                Return FormatValue(v)
        End Select
    End Function

    Private Sub WriteTime(ByVal w As TdsWriter, ByVal tm As TimeSpan, ByVal scale As Integer)
        Dim units As Decimal = CDec(tm.Ticks) * CDec(Math.Pow(10, scale)) / 10000000D
        w.WriteUIntN(CULng(Decimal.Truncate(units)), TimeLength(scale))
    End Sub

    Private Sub WritePlp(ByVal w As TdsWriter, ByVal b As Byte())
        If b Is Nothing Then
            w.WriteUIntN(&HFFFFFFFFFFFFFFFFUL, 8)
            Return
        End If
        w.WriteUIntN(CULng(b.Length), 8)
        If b.Length > 0 Then
            w.WriteInt32(b.Length)
            w.WriteBytes(b)
        End If
        w.WriteInt32(0)
    End Sub

    ' Writes value v (any .NET value, or text from a data file) in the form type t has on the wire.
    Public Sub WriteValue(ByVal w As TdsWriter, ByVal t As TdsType, ByVal inValue As Object)
        Dim v As Object = ConvertTo(inValue, t)
        Dim isNull As Boolean = v Is DBNull.Value
        Select Case t.Code
            Case &H26
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(t.Length)
                Dim ib As Byte() = BitConverter.GetBytes(CLng(v))
                For i As Integer = 0 To t.Length - 1
                    w.WriteByte(ib(i))
                Next
            Case &H68
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(1) : w.WriteByte(If(CBool(v), 1, 0))
            Case &H6D
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(t.Length)
                If t.Length = 4 Then w.WriteBytes(BitConverter.GetBytes(CSng(v))) Else w.WriteBytes(BitConverter.GetBytes(CDbl(v)))
            Case &H6E
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(t.Length)
                Dim units As Long = CLng(Decimal.Round(CDec(v) * 10000D))
                If t.Length = 4 Then
                    w.WriteInt32(CInt(units))
                Else
                    w.WriteInt32(CInt(units >> 32))
                    w.WriteUIntN(CULng(units And &HFFFFFFFFL), 4)
                End If
            Case &H6F
                If isNull Then w.WriteByte(0) : Return
                Dim d As DateTime = CDate(v)
                w.WriteByte(t.Length)
                If t.Length = 4 Then
                    w.WriteUInt16(CInt((d.Date - BaseDate1900).TotalDays))
                    w.WriteUInt16(CInt(d.TimeOfDay.TotalMinutes))
                Else
                    w.WriteInt32(CInt(Math.Floor((d.Date - BaseDate1900).TotalDays)))
                    w.WriteUIntN(CULng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)), 4)
                End If
            Case &H24
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(16) : w.WriteBytes(CType(v, Guid).ToByteArray())
            Case &H6A, &H6C
                If isNull Then w.WriteByte(0) : Return
                Dim d As Decimal = Decimal.Round(CDec(v), Math.Min(CInt(t.Scale), 28), MidpointRounding.AwayFromZero)
                Dim scaled As Decimal = Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, t.Scale)))
                Dim bits As Integer() = Decimal.GetBits(scaled)
                Dim n As Integer = If(t.Length > 0, t.Length, 17)
                w.WriteByte(n)
                w.WriteByte(If(d < 0, 0, 1))
                Dim mag(15) As Byte
                For i As Integer = 0 To 11
                    mag(i) = CByte((bits(i \ 4) >> (8 * (i Mod 4))) And &HFF)
                Next
                For i As Integer = 0 To n - 2
                    w.WriteByte(mag(i))
                Next
            Case &H28
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(3)
                w.WriteUIntN(CULng((CDate(v).Date - New DateTime(1, 1, 1)).TotalDays), 3)
            Case &H29
                If isNull Then w.WriteByte(0) : Return
                w.WriteByte(TimeLength(t.Scale))
                WriteTime(w, CType(v, TimeSpan), t.Scale)
            Case &H2A, &H2B
                If isNull Then w.WriteByte(0) : Return
                Dim dt As DateTime
                Dim offs As Integer = 0
                If TypeOf v Is DateTimeOffset Then
                    dt = CType(v, DateTimeOffset).UtcDateTime
                    offs = CInt(CType(v, DateTimeOffset).Offset.TotalMinutes)
                Else
                    dt = CDate(v)
                End If
                w.WriteByte(TimeLength(t.Scale) + 3 + If(t.Code = &H2B, 2, 0))
                WriteTime(w, dt.TimeOfDay, t.Scale)
                w.WriteUIntN(CULng((dt.Date - New DateTime(1, 1, 1)).TotalDays), 3)
                If t.Code = &H2B Then w.WriteUInt16(offs And &HFFFF)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD, &HF1, &H23, &H63, &H22
                Dim b As Byte() = Nothing
                If Not isNull Then
                    If TypeOf v Is Byte() Then
                        b = CType(v, Byte())
                    ElseIf t.Code = &HA7 Or t.Code = &HAF Or t.Code = &H23 Then
                        b = t.GetEncoding().GetBytes(CStr(v))
                    Else
                        b = Encoding.Unicode.GetBytes(CStr(v))
                    End If
                End If
                If t.IsPlp Then
                    WritePlp(w, b)
                ElseIf t.Code = &H23 Or t.Code = &H63 Or t.Code = &H22 Then
                    w.WriteInt32(If(b Is Nothing, -1, b.Length))
                    If b IsNot Nothing Then w.WriteBytes(b)
                Else
                    If b IsNot Nothing AndAlso b.Length > t.Length Then ReDim Preserve b(t.Length - 1)
                    w.WriteUInt16(If(b Is Nothing, &HFFFF, b.Length))
                    If b IsNot Nothing Then w.WriteBytes(b)
                End If
            Case Else
                Throw New NotSupportedException("TDS type 0x" & t.Code.ToString("X2"))
        End Select
    End Sub

    ' A value as text, for the log and for text columns: invariant culture, NULL for null.
    Public Function FormatValue(ByVal v As Object) As String
        If v Is Nothing OrElse v Is DBNull.Value Then Return "NULL"
        If TypeOf v Is DateTime Then
            Dim d As DateTime = CDate(v)
            If d.Millisecond <> 0 Then Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End If
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return "0x" & BitConverter.ToString(CType(v, Byte())).Replace("-", "")
        If TypeOf v Is List(Of Object()) Then
            Dim rows As List(Of Object()) = CType(v, List(Of Object()))
            Return "TABLE(" & String.Join("; ", rows.Select(Function(row) String.Join("|", row.Select(Function(c) FormatValue(c).Replace("|", "\|"))))) & ")"
        End If
        Return Convert.ToString(v, CultureInfo.InvariantCulture)
    End Function

End Module
