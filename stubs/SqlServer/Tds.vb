' Stand-in for SQL Server LocalDB for Synora on Linux: reading and writing the TDS 7.4 messages and
' tokens that the client (Mono's System.Data.SqlClient) exchanges with the server.
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>An error sent to the client as an ERROR token: SqlException.Number is Number.</summary>
Friend Class TdsError
    Inherits Exception
    Public ReadOnly Number As Integer, Severity As Integer
    Sub New(number As Integer, severity As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
    End Sub
End Class

''' <summary>Reads a client message (little-endian numbers, UCS-2 text).</summary>
Friend Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer
    Sub New(data As Byte())
        Me.Data = data
    End Sub
    Function U8() As Integer
        Pos += 1 : Return Data(Pos - 1)
    End Function
    Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Function I64() As Long
        Pos += 8 : Return BitConverter.ToInt64(Data, Pos - 8)
    End Function
    Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Function Str(chars As Integer) As String
        Pos += chars * 2 : Return Encoding.Unicode.GetString(Data, Pos - chars * 2, chars * 2)
    End Function

    ''' <summary>A PLP value (MAX types): total length, then chunks up to a zero-length one; Nothing for NULL.</summary>
    Function Plp() As Byte()
        If I64() = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Data, Pos, n)
            Pos += n
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>One RPC parameter value with its TYPE_INFO.</summary>
    Function Value() As Object
        Dim type = U8()
        Select Case type
            Case &H30 : Return U8()                                   ' TINYINT
            Case &H34 : Return CInt(BitConverter.ToInt16(Bytes(2), 0)) ' SMALLINT
            Case &H38 : Return I32()                                  ' INT
            Case &H7F : Return I64()                                  ' BIGINT
            Case &H32 : Return U8() <> 0                              ' BIT
            Case &H26, &H68, &H6D                                     ' INTN, BITN, FLTN: max length, length, value
                U8()
                Dim n = U8()
                If n = 0 Then Return DBNull.Value
                Dim b = Bytes(n)
                If type = &H68 Then Return b(0) <> 0
                If type = &H6D Then Return If(n = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
                Select Case n
                    Case 1 : Return CInt(b(0))
                    Case 2 : Return CInt(BitConverter.ToInt16(b, 0))
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                End Select
                Return BitConverter.ToInt64(b, 0)
            Case &H6A, &H6C                                           ' DECIMAL, NUMERIC
                U8() : U8()
                Dim scale = U8(), n = U8()
                If n = 0 Then Return DBNull.Value
                Dim positive = U8() = 1, b = Bytes(n - 1), v As Decimal = 0
                For k = b.Length - 1 To 0 Step -1 : v = v * 256 + b(k) : Next
                v /= CDec(Math.Pow(10, scale))
                Return If(positive, v, -v)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD                   ' NVARCHAR, NCHAR, VARCHAR, CHAR, VARBINARY, BINARY
                Dim max = U16()
                Dim binary = type = &HA5 OrElse type = &HAD
                If Not binary Then Bytes(5) ' collation
                Dim b As Byte()
                If max = &HFFFF Then
                    b = Plp()
                Else
                    Dim n = U16()
                    b = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If b Is Nothing Then Return DBNull.Value
                If binary Then Return b
                Return If(type = &HE7 OrElse type = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(b)
        End Select
        Throw New TdsError(50000, 16, "SQL Server stand-in: parameter type 0x" & type.ToString("X2") & " is not supported.")
    End Function
End Class

''' <summary>Builds a server reply: a token stream, sent as packets of type 4.</summary>
Friend Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    Private lastDone As Long = -1

    Sub B(v As Integer)
        Buf.WriteByte(CByte(v And &HFF))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Sub Bytes(b As Byte())
        Buf.Write(b, 0, b.Length)
    End Sub
    ''' <summary>B_VARCHAR: length in characters as one byte, then UCS-2.</summary>
    Sub BVar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>US_VARCHAR: length in characters as two bytes, then UCS-2.</summary>
    Sub UsVar(s As String)
        U16(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>A token whose body starts with its two-byte length.</summary>
    Sub Token(id As Integer, body As Action(Of TdsWriter))
        Dim t As New TdsWriter
        body(t)
        B(id) : U16(CInt(t.Buf.Length)) : Bytes(t.Buf.ToArray())
    End Sub

    Sub EnvChange(type As Integer, newValue As Byte(), oldValue As Byte())
        Token(&HE3, Sub(t)
                        t.B(type) : t.B(newValue.Length) : t.Bytes(newValue) : t.B(oldValue.Length) : t.Bytes(oldValue)
                    End Sub)
    End Sub
    Sub EnvChange(type As Integer, newValue As String, oldValue As String)
        Token(&HE3, Sub(t)
                        t.B(type) : t.BVar(newValue) : t.BVar(oldValue)
                    End Sub)
    End Sub

    Sub ErrorToken(number As Integer, severity As Integer, message As String)
        Token(&HAA, Sub(t)
                        t.I32(number) : t.B(1) : t.B(severity) : t.UsVar(message) : t.BVar("SynoraSqlStub") : t.BVar("") : t.I32(1)
                    End Sub)
    End Sub

    ''' <summary>DONE (FD), DONEPROC (FE) or DONEINPROC (FF); status 0x10 says count is valid, 0x02 an error.
    ''' Every DONE is written with "more follows" (0x01); Finish clears it on the last one.</summary>
    Sub Done(token As Integer, status As Integer, curCmd As Integer, count As Long)
        B(token)
        lastDone = Buf.Length
        U16(status Or 1) : U16(curCmd) : I64(count)
    End Sub

    Function Finish() As Byte()
        If lastDone < 0 Then Done(&HFD, 0, 0, 0)
        Buf.GetBuffer()(CInt(lastDone)) = CByte(Buf.GetBuffer()(CInt(lastDone)) And &HFE)
        Return Buf.ToArray()
    End Function
End Class

''' <summary>A result column: its TDS type and, for browse mode (key info), its base table and column.</summary>
Friend Class Column
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' Latin1_General_CI_AS
    Public Name As String
    ''' <summary>I int, L bigint, F float, S nvarchar(Size), M nvarchar(max), B varbinary(max).</summary>
    Public Kind As Char
    Public Size As Integer
    Public Nullable As Boolean = True, IsKey As Boolean, IsExpression As Boolean
    Public BaseTable As String = "", BaseName As String = ""

    ''' <summary>The type from SQLite's declared type; for an expression, from the values it gave.</summary>
    Sub New(name As String, declared As String, values As List(Of Object))
        Me.Name = name
        Dim d = If(declared, "").ToUpperInvariant()
        Dim m = Regex.Match(d, "\(\s*(-?\d+)")
        Size = If(m.Success, CInt(m.Groups(1).Value), -1)
        Dim vs = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
        If d.Contains("INT") Then
            Kind = If(d.Contains("BIG"), "L"c, "I"c)
        ElseIf d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("CLOB") Then
            Kind = "S"c
        ElseIf Regex.IsMatch(d, "REAL|FLOA|DOUB|DEC|NUM|MONEY") Then
            Kind = "F"c
        ElseIf d.Contains("BLOB") OrElse d.Contains("BINARY") Then
            Kind = "B"c
        ElseIf vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer) Then
            Kind = If(vs.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "I"c, "L"c)
        ElseIf vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double) Then
            Kind = "F"c
        ElseIf vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Byte()) Then
            Kind = "B"c
        Else
            Kind = "S"c : Size = 4000
        End If
        If Kind = "S"c AndAlso (Size <= 0 OrElse Size > 4000 OrElse vs.Any(Function(v) TypeOf v Is String AndAlso CStr(v).Length > 4000)) Then Kind = "M"c
    End Sub

    Sub WriteMetadata(w As TdsWriter)
        w.I32(0) ' user type
        w.U16(If(Nullable, 1, 0) Or If(IsExpression, 0, 8)) ' nullable; updatable unless an expression
        Select Case Kind
            Case "I"c : w.B(&H26) : w.B(4)
            Case "L"c : w.B(&H26) : w.B(8)
            Case "F"c : w.B(&H6D) : w.B(8)
            Case "S"c : w.B(&HE7) : w.U16(Size * 2) : w.Bytes(Collation)
            Case "M"c : w.B(&HE7) : w.U16(&HFFFF) : w.Bytes(Collation)
            Case "B"c : w.B(&HA5) : w.U16(&HFFFF)
        End Select
        w.BVar(If(Name.Length > 128, Name.Substring(0, 128), Name))
    End Sub

    Sub WriteValue(w As TdsWriter, v As Object)
        Dim inv = Globalization.CultureInfo.InvariantCulture
        If v Is Nothing OrElse IsDBNull(v) Then
            Select Case Kind
                Case "S"c : w.U16(&HFFFF)
                Case "M"c, "B"c : w.I64(-1)
                Case Else : w.B(0)
            End Select
            Return
        End If
        Select Case Kind
            Case "I"c : w.B(4) : w.I32(CInt(Convert.ToInt64(v, inv)))
            Case "L"c : w.B(8) : w.I64(Convert.ToInt64(v, inv))
            Case "F"c : w.B(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v, inv)))
            Case "S"c
                Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, inv))
                w.U16(b.Length) : w.Bytes(b)
            Case Else ' PLP: total length, one chunk, the terminating empty chunk
                Dim b = If(TypeOf v Is Byte(), DirectCast(v, Byte()), Encoding.Unicode.GetBytes(Convert.ToString(v, inv)))
                w.I64(b.Length)
                If b.Length > 0 Then w.I32(b.Length) : w.Bytes(b)
                w.I32(0)
        End Select
    End Sub
End Class
