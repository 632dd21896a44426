' The TDS tokens the SQL Server stand-in sends, little-endian as TDS has them.
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text
Imports Npgsql

Public Class TokenWriter
    Public Const DoneToken As Byte = &HFD, DoneProcToken As Byte = &HFE, DoneInProcToken As Byte = &HFF
    Public Const DoneMore As Integer = 1, DoneError As Integer = 2, DoneCount As Integer = &H10
    ' The done token's "current command": SqlClient counts rows affected only for one that is not SELECT.
    Public Const CommandSelect As Integer = &HC1, CommandOther As Integer = &HE0
    ' Thai_CI_AS, so that varchar parameters arrive in code page 874 and keep Thai text.
    Private Shared ReadOnly Collation As Byte() = {&H1E, &H4, &HD0, 0, 0}

    Private ReadOnly buffer As New MemoryStream

    Public Function ToArray() As Byte()
        Return buffer.ToArray()
    End Function

    Public Sub Bytes(ParamArray b As Byte())
        buffer.Write(b, 0, b.Length)
    End Sub
    Public Sub Int(v As Long, size As Integer)
        For i = 0 To size - 1 : buffer.WriteByte(CByte((v >> (8 * i)) And &HFF)) : Next
    End Sub
    Public Sub BVarChar(s As String)
        Bytes(CByte(s.Length)) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    ' A token with a USHORT length before its body.
    Private Sub Token(type As Byte, body As TokenWriter)
        Dim data = body.ToArray()
        Bytes(type) : Int(data.Length, 2) : Bytes(data)
    End Sub

    ' ENVCHANGE database and collation, LOGINACK for TDS 7.4 from "Microsoft SQL Server" 16.0.2000.
    Public Sub LoginReply(database As String)
        Dim t As New TokenWriter
        t.Bytes(1) : t.BVarChar(database) : t.BVarChar("")
        Token(&HE3, t)
        t = New TokenWriter
        t.Bytes(7, 5) : t.Bytes(Collation) : t.Bytes(0)
        Token(&HE3, t)
        t = New TokenWriter
        t.Bytes(1, &H74, 0, 0, 4) : t.BVarChar("Microsoft SQL Server") : t.Bytes(16, 0, 7, 208)
        Token(&HAD, t)
        Done(DoneToken, 0, 0, 0)
    End Sub

    Public Sub ErrorMessage(text As String, Optional number As Integer = 50000, Optional severity As Byte = 16)
        Dim t As New TokenWriter
        t.Int(number, 4) : t.Bytes(1, severity)
        t.Int(text.Length, 2) : t.Bytes(Encoding.Unicode.GetBytes(text))
        t.BVarChar("NORRIFEN") : t.BVarChar("") : t.Int(1, 4)
        Token(&HAA, t)
    End Sub

    Public Sub Done(token As Byte, status As Integer, command As Integer, rows As Long)
        Bytes(token) : Int(status, 2) : Int(command, 2) : Int(rows, 8)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        Bytes(&H79) : Int(value, 4)
    End Sub

    ' Column kinds of a result set, each sent as the nullable SQL Server type named.
    Private Enum Kind
        IntN      ' int
        DecimalN  ' decimal(38, s), s the largest scale among the column's values
        Text      ' nvarchar(4000); every other type as text
    End Enum

    ' Writes COLMETADATA and one ROW per row of the reader's current result; returns the row count.
    Public Function ResultSet(reader As NpgsqlDataReader) As Integer
        Dim count = reader.FieldCount
        Dim rows As New List(Of Object())
        While reader.Read()
            Dim values(count - 1) As Object
            reader.GetValues(values)
            rows.Add(values)
        End While
        Dim kinds(count - 1) As Kind, sizes(count - 1) As Integer

        Bytes(&H81) : Int(count, 2)
        For c = 0 To count - 1
            Dim column = c, type = reader.GetFieldType(c)
            Dim values = rows.Select(Function(r) r(column)).Where(Function(v) Not IsDBNull(v))
            Int(0, 4) : Int(1, 2) ' user type; flags: nullable
            Select Case True
                Case type Is GetType(Integer)
                    kinds(c) = Kind.IntN : sizes(c) = Runtime.InteropServices.Marshal.SizeOf(type)
                    Bytes(&H26, CByte(sizes(c)))
                Case type Is GetType(Decimal)
                    kinds(c) = Kind.DecimalN : sizes(c) = values.Select(Function(v) CInt(CDec(v).Scale)).DefaultIfEmpty(0).Max()
                    Bytes(&H6A, 17, 38, CByte(sizes(c)))
                Case Else
                    kinds(c) = Kind.Text
                    Bytes(&HE7) : Int(8000, 2) : Bytes(Collation)
            End Select
            ' PostgreSQL folds unquoted names to lower case; the program names its columns in upper case.
            Dim name = reader.GetName(c)
            BVarChar(name.ToUpperInvariant())
        Next

        For Each values In rows
            Bytes(&HD1)
            For c = 0 To count - 1
                Dim v = values(c)
                If IsDBNull(v) Then
                    ' NULL: length 0, or all ones for nvarchar.
                    If kinds(c) <> Kind.Text Then Bytes(0) Else Int(-1, 2)
                    Continue For
                End If
                Select Case kinds(c)
                    Case Kind.IntN : Bytes(CByte(sizes(c))) : Int(Convert.ToInt64(v), sizes(c))
                    Case Kind.DecimalN
                        Dim d = CDec(v)
                        Dim digits = BigInteger.Parse(Math.Abs(d).ToString("F" & sizes(c), CultureInfo.InvariantCulture).Replace(".", ""))
                        Dim magnitude = digits.ToByteArray(isUnsigned:=True)
                        Bytes(17, CByte(If(d < 0, 0, 1))) : Bytes(magnitude) : Bytes(New Byte(15 - magnitude.Length) {})
                    Case Kind.Text
                        Dim data = Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))
                        Int(data.Length, 2) : Bytes(data)
                End Select
            Next
        Next
        Return rows.Count
    End Function

End Class
