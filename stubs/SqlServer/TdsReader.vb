' Reads the fields of a TDS request, including RPC parameter values (TYPE_INFO, then the value).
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

    ' One parameter value: Nothing for NULL, else String, Long, or a decimal number as invariant text.
    Public Function ParameterValue() As Object
        Dim type = Me.Byte()
        Select Case type
            Case &H26 ' intn
                Me.Byte()
                Dim size = Me.Byte()
                If size = 0 Then Return Nothing
                Return Signed(size)
            Case &H6C ' numericn (SqlDbType.Decimal)
                Me.Byte() : Me.Byte()
                Dim scale = Me.Byte(), size = Me.Byte()
                If size = 0 Then Return Nothing
                Dim negative = Me.Byte() = 0
                Dim text = New BigInteger(Take(size - 1), isUnsigned:=True).ToString().PadLeft(scale + 1, "0"c)
                If scale > 0 Then text = text.Insert(text.Length - scale, ".")
                Return If(negative, "-", "") & text
            Case &HA7, &HE7 ' varchar, nvarchar
                Number(2) : Take(5) ' maximum length, collation
                Dim length = Number(2)
                If length = &HFFFF Then Return Nothing
                Dim data = Take(CInt(length))
                If type = &HE7 Then Return Encoding.Unicode.GetString(data)
                ' varchar is in code page 874, that of the Thai collation the stand-in announces.
                Return Encoding.GetEncoding(874).GetString(data)
            Case Else
                Throw New NotSupportedException($"The SQL Server stand-in does not take parameters of TDS type {type:X2}.")
        End Select
    End Function

    ' A sign-extended integer.
    Private Function Signed(size As Integer) As Object
        Dim v = Number(size)
        Dim bits = 64 - 8 * size
        Return (v << bits) >> bits
    End Function

End Class
