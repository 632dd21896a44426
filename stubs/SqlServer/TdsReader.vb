' Reads the fields of a TDS request, including RPC parameter values (TYPE_INFO, then the value).
Imports System.IO
Imports System.Numerics
Imports System.Text

Public Class TdsReader
    Private ReadOnly m As Byte()
    Public Position As Integer

    Public Sub New(message As Byte(), start As Integer)
        m = message
        Position = start
    End Sub

    Public Function Take(count As Integer) As Byte()
        Position += count
        Return m.AsSpan(Position - count, count).ToArray()
    End Function
    Public Function [Byte]() As Byte
        Position += 1
        Return m(Position - 1)
    End Function
    ' An unsigned little-endian number of the given size.
    Public Function Number(size As Integer) As Long
        Dim v = 0L
        For i = 0 To size - 1 : v = v Or (CLng(Me.Byte()) << (8 * i)) : Next
        Return v
    End Function
    Public Function UnicodeString(chars As Integer) As String
        Return Encoding.Unicode.GetString(Take(chars * 2))
    End Function

    ' One parameter value: Nothing for NULL, else String, Long, Double, Boolean, Date, Byte(), or a
    ' decimal number as invariant text.
    Public Function ParameterValue() As Object
        Dim type = Me.Byte()
        Select Case type
            Case &H30, &H32, &H34, &H38, &H7F ' tinyint, bit, smallint, int, bigint
                Return Signed(type, SizeOf(type))
            Case &H26, &H68, &H6D, &H6F ' intn, bitn, floatn, datetimen
                Me.Byte()
                Dim size = Me.Byte()
                If size = 0 Then Return Nothing
                If type = &H6D Then Return If(size = 4, CDbl(BitConverter.ToSingle(Take(4), 0)), BitConverter.ToDouble(Take(8), 0))
                If type <> &H6F Then Return Signed(type, size)
                If size = 4 Then Return New Date(1900, 1, 1).AddDays(Number(2)).AddMinutes(Number(2))
                Dim days = CInt(Number(4))
                Return New Date(1900, 1, 1).AddDays(days).AddTicks(Number(4) * 100000L \ 3) ' 1/300 s
            Case &H6A, &H6C ' decimaln, numericn
                Me.Byte() : Me.Byte()
                Dim scale = Me.Byte(), size = Me.Byte()
                If size = 0 Then Return Nothing
                Dim negative = Me.Byte() = 0
                Dim text = New BigInteger(Take(size - 1), isUnsigned:=True).ToString().PadLeft(scale + 1, "0"c)
                If scale > 0 Then text = text.Insert(text.Length - scale, ".")
                Return If(negative, "-", "") & text
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD ' varchar, char, nvarchar, nchar, varbinary, binary
                Dim maxLength = Number(2)
                Dim collation = If(type = &HA5 OrElse type = &HAD, Nothing, Take(5))
                Dim data As Byte()
                If maxLength <> &HFFFF Then
                    Dim length = Number(2)
                    data = If(length = &HFFFF, Nothing, Take(CInt(length)))
                Else
                    data = PartiallyLengthPrefixed()
                End If
                If data Is Nothing OrElse collation Is Nothing Then Return data
                If type = &HE7 OrElse type = &HEF Then Return Encoding.Unicode.GetString(data)
                ' varchar is in the code page of its collation: 874 for Thai, 1252 otherwise.
                Return Encoding.GetEncoding(If((collation(0) Or (CInt(collation(1)) And 3) << 8) = &H1E, 874, 1252)).GetString(data)
            Case Else
                Throw New NotSupportedException($"The SQL Server stand-in does not take parameters of TDS type {type:X2}.")
        End Select
    End Function

    Private Shared Function SizeOf(type As Byte) As Integer
        Return If(type = &H30 OrElse type = &H32, 1, If(type = &H34, 2, If(type = &H38, 4, 8)))
    End Function

    ' A bit as Boolean, an unsigned tinyint, or a sign-extended integer.
    Private Function Signed(type As Byte, size As Integer) As Object
        Dim v = Number(size)
        If type = &H32 OrElse type = &H68 Then Return v <> 0
        Dim bits = 64 - 8 * size
        Return If(size = 1, v, (v << bits) >> bits)
    End Function

    ' PLP: an 8-byte total length (all ones for NULL), then chunks each with a 4-byte length, up to
    ' an empty chunk.
    Private Function PartiallyLengthPrefixed() As Byte()
        If Number(8) = -1L Then Return Nothing
        Dim data As New MemoryStream
        Do
            Dim chunk = CInt(Number(4))
            If chunk = 0 Then Return data.ToArray()
            data.Write(Take(chunk), 0, chunk)
        Loop
    End Function

End Class
