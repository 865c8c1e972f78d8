Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

' Stand-in for SQL Server (part of stubs/sqlserver): the TDS encodings of values, read from
' RPC parameters and written in result rows.
Public Module TdsValue
    Private ReadOnly epoch As New Date(1900, 1, 1)
    Private ReadOnly collation As Byte() = {9, 4, &HD0, 0, &H34}

    Private Function Int(b As Byte(), p As Integer, n As Integer) As Long
        Select Case n
            Case 1 : Return b(p)
            Case 2 : Return BitConverter.ToInt16(b, p)
            Case 4 : Return BitConverter.ToInt32(b, p)
            Case Else : Return BitConverter.ToInt64(b, p)
        End Select
    End Function

    ' Reads one parameter's TYPE_INFO and value at p, leaving p after it.
    Public Function Read(b As Byte(), ByRef p As Integer) As Object
        Dim type = b(p) : p += 1
        Select Case type
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3D ' fixed length
                Dim n = If(type = &H30 OrElse type = &H32, 1, If(type = &H34, 2, If(type = &H38 OrElse type = &H3B, 4, 8)))
                Return Fixed(type, b, p, n)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' INTN, BITN, FLTN, MONEYN, DATETIMN, GUID
                p += 1
                Dim n = b(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Return Fixed(type, b, p, n)
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                Dim scale = b(p + 2) : p += 3
                Dim n = b(p) : p += 1
                If n = 0 Then Return DBNull.Value
                Dim m As Decimal = 0
                For i = n - 1 To 1 Step -1
                    m = m * 256 + b(p + i)
                Next
                Dim v = m / CDec(Math.Pow(10, scale)) * If(b(p) = 0, -1, 1)
                p += n
                Return v
            Case &H28 ' DATEN
                Dim n = b(p) : p += 1
                If n = 0 Then Return DBNull.Value
                p += 3
                Return New Date(1, 1, 1).AddDays(b(p - 3) + b(p - 2) * 256 + b(p - 1) * 65536)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' character and binary
                Dim max = BitConverter.ToUInt16(b, p) : p += 2
                Dim text = type <> &HA5 AndAlso type <> &HAD
                If text Then p += 5
                Dim data As Byte()
                If max = &HFFFF Then
                    data = Plp(b, p)
                Else
                    Dim n = BitConverter.ToUInt16(b, p) : p += 2
                    If n = &HFFFF Then data = Nothing Else data = b.Skip(p).Take(n).ToArray() : p += n
                End If
                If data Is Nothing Then Return DBNull.Value
                If Not text Then Return data
                ' The five collation bytes skipped above go unused: varchar and text values are
                ' decoded with Encoding.Default, where SQL Server uses the code page of the
                ' collation that was sent.
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode.GetString(data), Encoding.Default.GetString(data))
        End Select
        ' Types not handled above, such as time, datetime2, datetimeoffset, sql_variant and xml,
        ' end here, where SQL Server accepts them.
        Throw New NotSupportedException("parameter type 0x" & Hex(type))
    End Function

    Private Function Plp(b As Byte(), ByRef p As Integer) As Byte()
        Dim total = BitConverter.ToUInt64(b, p) : p += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim all As New MemoryStream
        Do
            Dim n = BitConverter.ToInt32(b, p) : p += 4
            If n = 0 Then Return all.ToArray()
            all.Write(b, p, n) : p += n
        Loop
    End Function

    Private Function Fixed(type As Byte, b As Byte(), ByRef p As Integer, n As Integer) As Object
        Dim at = p
        p += n
        Select Case type
            Case &H6D, &H3B, &H3E : Return If(n = 4, CDbl(BitConverter.ToSingle(b, at)), BitConverter.ToDouble(b, at))
            Case &H6F, &H3D
                If n = 4 Then Return epoch.AddDays(BitConverter.ToUInt16(b, at)).AddMinutes(BitConverter.ToUInt16(b, at + 2))
                Return epoch.AddDays(BitConverter.ToInt32(b, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, at + 4) * 10 / 3.0))
            Case &H6E : Return If(n = 4, BitConverter.ToInt32(b, at), (CLng(BitConverter.ToInt32(b, at)) << 32) Or BitConverter.ToUInt32(b, at + 4)) / 10000D
            Case &H24 : Return New Guid(b.Skip(at).Take(16).ToArray())
            Case &H68, &H32 : Return b(at) <> 0
            Case Else : Return Int(b, at, n)
        End Select
    End Function

    ' SQLite keeps dates as text; a date at midnight as its day alone, so that it compares with date(x).
    Public Function ForSqlite(v As Object) As Object
        If TypeOf v Is Date Then Return CDate(v).ToString(If(CDate(v).TimeOfDay = TimeSpan.Zero, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"))
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is Guid Then Return v.ToString()
        Return v
    End Function

    Private Enum Kind
        I4 = &H26
        I8 = 8
        F8 = &H6D
        Dec = &H6A
        DT = &H6F
        Bit = &H68
        Str = &HE7
        Bin = &HA5
    End Enum

    Private Function KindOf(declared As String, values As IEnumerable(Of Object)) As Kind
        Dim d = declared.ToLowerInvariant()
        If d.Contains("bigint") Then Return Kind.I8
        If d.Contains("int") Then Return Kind.I4
        If d.Contains("bit") OrElse d.Contains("bool") Then Return Kind.Bit
        If d.Contains("float") OrElse d.Contains("real") OrElse d.Contains("double") Then Return Kind.F8
        If d.Contains("decimal") OrElse d.Contains("numeric") OrElse d.Contains("money") Then Return Kind.Dec
        If d.Contains("date") OrElse d.Contains("time") Then Return Kind.DT
        If d.Contains("char") OrElse d.Contains("text") Then Return Kind.Str
        If d.Contains("blob") OrElse d.Contains("binary") Then Return Kind.Bin
        Dim v = values.FirstOrDefault(Function(x) Not IsDBNull(x))
        If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return If(values.All(Function(x) IsDBNull(x) OrElse Math.Abs(CLng(x)) <= Integer.MaxValue), Kind.I4, Kind.I8)
        If TypeOf v Is Double Then Return Kind.F8
        If TypeOf v Is Decimal Then Return Kind.Dec
        If TypeOf v Is Date Then Return Kind.DT
        If TypeOf v Is Byte() Then Return Kind.Bin
        If TypeOf v Is String AndAlso Text.RegularExpressions.Regex.IsMatch(CStr(v), "^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d)?$") Then Return Kind.DT
        Return Kind.Str
    End Function

    Private Function Cell(r As SqliteDataReader, i As Integer) As Object
        Try
            Return r.GetValue(i)
        Catch ex As FormatException
            Return DBNull.Value
        End Try
    End Function

    ' Writes COLMETADATA and a ROW token for each row; returns the row count.
    Public Function WriteRows(w As BinaryWriter, r As SqliteDataReader) As Long
        Dim rows As New List(Of Object())
        While r.Read()
            rows.Add(Enumerable.Range(0, r.FieldCount).Select(Function(i) Cell(r, i)).ToArray())
        End While
        Dim kinds(r.FieldCount - 1) As Kind
        w.Write(CByte(&H81)) : w.Write(CShort(r.FieldCount))
        For i = 0 To r.FieldCount - 1
            Dim col = i
            kinds(i) = KindOf(r.GetDataTypeName(i), rows.Select(Function(x) x(col)))
            ' Every column is flagged nullable and never identity, with user type 0, whatever the
            ' table declares, while SQL Server reports each column's own flags.
            w.Write(0) : w.Write(CShort(9))
            Select Case kinds(i)
                Case Kind.I4, Kind.I8, Kind.F8, Kind.DT, Kind.Bit
                    w.Write(CByte(If(kinds(i) = Kind.I8, &H26, kinds(i)))) : w.Write(CByte(Size(kinds(i))))
                Case Kind.Dec
                    ' Every decimal, numeric or money column goes out as decimal(38,4), so values
                    ' are rounded to four places, where SQL Server sends the column's own type,
                    ' precision and scale.
                    w.Write(CByte(&H6A)) : w.Write({CByte(17), CByte(38), CByte(4)})
                Case Kind.Str
                    ' Every character column goes out as nvarchar(max) with one fixed collation,
                    ' whatever length or type it was declared with.
                    w.Write(CByte(&HE7)) : w.Write(CUShort(&HFFFF)) : w.Write(collation)
                Case Kind.Bin
                    w.Write(CByte(&HA5)) : w.Write(CUShort(&HFFFF))
            End Select
            Dim name = r.GetName(i)
            w.Write(CByte(name.Length)) : w.Write(Encoding.Unicode.GetBytes(name))
        Next
        For Each row In rows
            w.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                WriteValue(w, kinds(i), row(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Function Size(k As Kind) As Integer
        Select Case k
            Case Kind.I4 : Return 4
            Case Kind.Bit : Return 1
            Case Else : Return 8
        End Select
    End Function

    Private Sub WriteValue(w As BinaryWriter, k As Kind, v As Object)
        ' SQL Server stores '' given to a number column as 0 and to a date column as 1900-01-01.
        If TypeOf v Is String AndAlso k <> Kind.Str AndAlso CStr(v).Trim() = "" Then v = If(k = Kind.DT, epoch, CObj(0))
        If TypeOf v Is String AndAlso k <> Kind.Str AndAlso Not IsNumeric(v) AndAlso Not IsDate(v) Then v = DBNull.Value
        If IsDBNull(v) Then
            If k = Kind.Str OrElse k = Kind.Bin Then w.Write(ULong.MaxValue) Else w.Write(CByte(0))
            Return
        End If
        Select Case k
            Case Kind.I4 : w.Write(CByte(4)) : w.Write(CInt(v))
            Case Kind.I8 : w.Write(CByte(8)) : w.Write(CLng(v))
            Case Kind.F8 : w.Write(CByte(8)) : w.Write(CDbl(v))
            Case Kind.Bit : w.Write(CByte(1)) : w.Write(CByte(If(CBool(v), 1, 0)))
            Case Kind.DT
                Dim d = CDate(v)
                w.Write(CByte(8)) : w.Write(CInt((d.Date - epoch).TotalDays)) : w.Write(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Kind.Dec
                Dim m = Math.Round(CDec(v) * 10000D)
                w.Write(CByte(17)) : w.Write(CByte(If(m < 0, 0, 1)))
                Dim bits = Decimal.GetBits(Math.Abs(m))
                w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
            Case Else
                Dim data = If(k = Kind.Bin, CType(v, Byte()), Encoding.Unicode.GetBytes(CStr(If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss"), v))))
                w.Write(CULng(data.Length))
                If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                w.Write(0)
        End Select
    End Sub
End Module
