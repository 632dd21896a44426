' Turns the T-SQL that NorriFen sends into PostgreSQL, and parameter values into PostgreSQL
' parameters.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes

Public Module TsqlToPostgres

    ' T-SQL functions with a different PostgreSQL spelling. Each applies to the text between
    ' string literals and comments, after [name] quoting.
    Private ReadOnly Rewrites As (Pattern As Regex, Replacement As String)() = {
        (New Regex("\bCONVERT\s*\(\s*N?VARCHAR\s*\(\s*\d+\s*\)\s*,\s*([^,()]+?)\s*,\s*103\s*\)", RegexOptions.IgnoreCase), "to_char($1, 'DD/MM/YYYY')"),
        (New Regex("\bCOUNT\s*\(\s*\*\s*\)", RegexOptions.IgnoreCase), "CAST(COUNT(*) AS integer)"),
        (New Regex("\bGETDATE\s*\(\s*\)", RegexOptions.IgnoreCase), "LOCALTIMESTAMP")
    }

    ' [Name] and "Name" become "name" (PostgreSQL's folded spelling, so plain lower-case tables
    ' match either way), N'text' becomes 'text', and each @parameter among names becomes $n, its
    ' position there (matched without regard to case).
    Public Function Translate(sql As String, names As IList(Of String)) As String
        Dim result As New StringBuilder, code As New StringBuilder
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim nextChar = If(i + 1 < sql.Length, sql(i + 1), ControlChars.NullChar)
            If c = "'"c OrElse (Char.ToUpperInvariant(c) = "N"c AndAlso nextChar = "'"c AndAlso (i = 0 OrElse Not IsWordChar(sql(i - 1)))) Then
                If c <> "'"c Then i += 1
                Dim j = i + 1
                While j < sql.Length AndAlso Not (sql(j) = "'"c AndAlso (j + 1 >= sql.Length OrElse sql(j + 1) <> "'"c))
                    j += If(sql(j) = "'"c, 2, 1)
                End While
                i = Verbatim(result, code, sql, i, j + 1)
            ElseIf c = "-"c AndAlso nextChar = "-"c Then
                Dim j = sql.IndexOf(ControlChars.Lf, i)
                i = Verbatim(result, code, sql, i, If(j < 0, sql.Length, j))
            ElseIf c = "/"c AndAlso nextChar = "*"c Then
                Dim j = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = Verbatim(result, code, sql, i, If(j < 0, sql.Length, j + 2))
            ElseIf c = "["c OrElse c = """"c Then
                Dim j = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                If j < 0 Then j = sql.Length
                code.Append(""""c).Append(sql.Substring(i + 1, j - i - 1).ToLowerInvariant()).Append(""""c)
                i = j + 1
            ElseIf c = "@"c AndAlso IsWordChar(nextChar) Then
                Dim j = i + 1
                While j < sql.Length AndAlso IsWordChar(sql(j)) : j += 1 : End While
                Dim name = sql.Substring(i, j - i)
                Dim index = -1
                For k = 0 To names.Count - 1
                    If String.Equals(names(k), name, StringComparison.OrdinalIgnoreCase) Then index = k : Exit For
                Next
                code.Append(If(index >= 0, "$" & (index + 1), name))
                i = j
            Else
                code.Append(c)
                i += 1
            End If
        End While
        Verbatim(result, code, sql, sql.Length, sql.Length)
        Return result.ToString()
    End Function

    ' Flushes the code gathered so far (rewritten) and copies sql(start..stop) as it is.
    Private Function Verbatim(result As StringBuilder, code As StringBuilder, sql As String, start As Integer, [stop] As Integer) As Integer
        Dim text = code.ToString()
        For Each r In Rewrites : text = r.Pattern.Replace(text, r.Replacement) : Next
        result.Append(text)
        code.Clear()
        [stop] = Math.Min([stop], sql.Length)
        result.Append(sql, start, [stop] - start)
        Return [stop]
    End Function

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c
    End Function

    ' "[dbo].[RETIREMENT_EXEC]", "GL_DATA_SALARY" -> "retirement_exec", "gl_data_salary".
    Public Function FunctionName(procedure As String) As String
        Dim last = procedure.Split("."c).Last()
        Return last.Trim().Trim("["c, "]"c, """"c).ToLowerInvariant()
    End Function

    ' Every value goes as untyped text, so PostgreSQL converts it to the type that the column or
    ' function argument needs ('2025-01-25' to date, '2025' to integer), as SQL Server converts
    ' implicitly; text that does not convert fails with PostgreSQL's error.
    Public Function Parameter(value As Object) As NpgsqlParameter
        Dim text As Object
        Select Case True
            Case value Is Nothing : text = DBNull.Value
            Case TypeOf value Is Boolean : text = If(CBool(value), "true", "false")
            Case TypeOf value Is Date : text = CDate(value).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture)
            Case TypeOf value Is Byte() : text = "\x" & Convert.ToHexString(CType(value, Byte()))
            Case TypeOf value Is Double : text = CDbl(value).ToString("R", CultureInfo.InvariantCulture)
            Case Else : text = Convert.ToString(value, CultureInfo.InvariantCulture)
        End Select
        Return New NpgsqlParameter With {.NpgsqlDbType = NpgsqlDbType.Unknown, .Value = text}
    End Function

End Module
